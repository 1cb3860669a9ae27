/* Stand-in for GoIO_DLL.dll, the Windows driver of the USB temperature probe (a device, not rebuilt).
 * It holds the twelve functions that src/GoIO_DLL_interface.vb declares. The probe is attached while
 * the environment variable GOIO_PROBE names a readable file; that file holds, as text, the
 * temperature the probe senses in the unit the program shows as Fahrenheit. With no such file there
 * is no device and the program runs its own demo mode. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <math.h>

/* The stand-in's own linear calibration: a count is VOLTS_PER_COUNT volts, and a + b*v + c*v*v
 * is the temperature for v volts. */
#define VOLTS_PER_COUNT 0.00001
static double cal_a = -40.0, cal_b = 100.0, cal_c = 0.0;
static const char *cal_units = "(F)";
static int active_cal_page = 0;

static FILE *open_probe(void)
{
    const char *path = getenv("GOIO_PROBE");
    return path ? fopen(path, "r") : NULL;
}

static int probe_attached(void)
{
    FILE *f = open_probe();
    if (!f)
        return 0;
    fclose(f);
    return 1;
}

int GoIO_Init(void) { return 0; }

int GoIO_Uninit(void) { return 0; }

int GoIO_UpdateListOfAvailableDevices(int vend, int prd) { return probe_attached(); }

int GoIO_GetNthAvailableDeviceName(char *device, int bufSize, int vend, int prd, int n)
{
    if (n != 0 || !probe_attached() || bufSize < 1)
        return -1;
    snprintf(device, bufSize, "%s", getenv("GOIO_PROBE"));
    return 0;
}

int GoIO_Sensor_Open(char *device, int vend, int prd, int strict) { return probe_attached() ? 1 : 0; }

int GoIO_Sensor_Close(int handle) { return 0; }

int GoIO_Sensor_SendCmdAndGetResponse(int handle, int cmd, int parms, int parmbytes, int respbuf, int respbytes, int timeout)
{
    return handle == 1 ? 0 : -1;
}

/* Reads the probe file and turns its temperature into the raw count that the calibration maps back
 * to it. */
int GoIO_Sensor_GetLatestRawMeasurement(int handle)
{
    double temp, volts;
    FILE *f = open_probe();
    int read;

    if (!f)
        return 0;
    read = fscanf(f, "%lf", &temp);
    fclose(f);
    if (read != 1)
        return 0;
    volts = (temp - cal_a) / cal_b; /* the calibration's c is 0 */
    return (int)lround(volts / VOLTS_PER_COUNT);
}

double GoIO_Sensor_ConvertToVoltage(int handle, int measurement) { return measurement * VOLTS_PER_COUNT; }

double GoIO_Sensor_CalibrateData(int handle, double v) { return cal_a + cal_b * v + cal_c * v * v; }

int GoIO_Sensor_DDSMem_SetActiveCalPage(int handle, int activecal)
{
    active_cal_page = activecal;
    return 0;
}

int GoIO_Sensor_DDSMem_GetCalPage(int handle, int calpageindex, double *coea, double *coeb, double *coec, char *output, short units)
{
    *coea = cal_a;
    *coeb = cal_b;
    *coec = cal_c;
    if (units > 0)
        snprintf(output, units, "%s", cal_units);
    return 0;
}
