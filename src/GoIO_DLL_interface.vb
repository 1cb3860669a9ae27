' Exposes the native GoIO_DLL.dll library to .NET. The GoIO class holds the Declare statements,
' which Visual Basic makes Shared, and ThermoUSB offers the same calls as instance methods that
' forward every argument unchanged and return the native result as is. ThermoUSB keeps no state of
' its own, so all its instances share whatever state the native library holds. Text comes back
' through StringBuilder buffers that the native side fills.
Option Explicit On 
Option Strict Off
Imports System.text
''' <summary>
''' Declare statements without a character-set modifier marshal strings as ANSI, so device names and
''' unit text cross as single-byte text.
''' </summary>
Public Class GoIO

    Public Declare Function GoIO_Init Lib "GoIO_DLL.dll" () As Integer

    Public Declare Function GoIO_Uninit Lib "GoIO_DLL.dll" () As Integer

    Public Declare Function GoIO_UpdateListOfAvailableDevices Lib "GoIO_DLL.dll" (ByVal vend As Integer, ByVal prd As Integer) As Integer

    ''' <summary>
    ''' The StringBuilder is a writable buffer that the native call fills with the nth device name,
    ''' and bufSize is the capacity reported to it, so the builder's capacity should be at least
    ''' bufSize.
    ''' </summary>
    Public Declare Function GoIO_GetNthAvailableDeviceName Lib "GoIO_DLL.dll" (ByVal device As StringBuilder, ByVal bufSize As Integer, ByVal vend As Integer, ByVal prd As Integer, ByVal n As Integer) As Integer

    Public Declare Function GoIO_Sensor_Open Lib "GoIO_DLL.dll" (ByVal device As StringBuilder, ByVal vend As Integer, ByVal prd As Integer, ByVal strict As Integer) As Integer

    Public Declare Function GoIO_Sensor_Close Lib "GoIO_DLL.dll" (ByVal handle As Integer) As Integer

    Public Declare Function GoIO_Sensor_SendCmdAndGetResponse Lib "GoIO_DLL.dll" (ByVal handle As Integer, ByVal cmd As Integer, ByVal parms As Integer, ByVal parmbytes As Integer, ByVal respbuf As Integer, ByVal respbytes As Integer, ByVal timeout As Integer) As Integer

    ''' <summary>
    ''' Returns Double, the same type CalibrateData takes, so a raw Integer from
    ''' GetLatestRawMeasurement can be passed through ConvertToVoltage and then through
    ''' CalibrateData.
    ''' </summary>
    Public Declare Function GoIO_Sensor_ConvertToVoltage Lib "GoIO_DLL.dll" (ByVal handle As Integer, ByVal measurement As Integer) As Double

    Public Declare Function GoIO_Sensor_CalibrateData Lib "GoIO_DLL.dll" (ByVal handle As Integer, ByVal measure As Double) As Double

    Public Declare Function GoIO_Sensor_DDSMem_SetActiveCalPage Lib "GoIO_DLL.dll" (ByVal handle As Integer, ByVal activecal As Integer) As Integer

    ''' <summary>
    ''' The three coefficients are ByRef, so the native call writes them back into the caller's
    ''' variables, and the output StringBuilder is filled in the same way as a device name.
    ''' </summary>
    Public Declare Function GoIO_Sensor_DDSMem_GetCalPage Lib "GoIO_DLL.dll" (ByVal handle As Integer, ByVal calpageindex As Integer, ByRef coea As Double, ByRef coeb As Double, ByRef coec As Double, ByVal output As StringBuilder, ByVal units As Short) As Integer

    Public Declare Function GoIO_Sensor_GetLatestRawMeasurement Lib "GoIO_DLL.dll" (ByVal handle As Integer) As Integer

End Class


' ------------------------------------------------------------

Public Class ThermoUSB

    ''' <summary>
    ''' Each method below forwards to the Shared declaration of the same name in GoIO, so calling
    ''' through a ThermoUSB instance behaves exactly like calling GoIO directly.
    ''' </summary>
    Public Function GoIO_Init() As Integer
        Return GoIO.GoIO_Init()
    End Function

    Public Function GoIO_Uninit() As Integer
        Return GoIO.GoIO_Uninit()
    End Function

    Public Function GoIO_UpdateListOfAvailableDevices(ByVal vend As Integer, ByVal prd As Integer) As Integer
        Return GoIO.GoIO_UpdateListOfAvailableDevices(vend, prd)
    End Function

    Public Function GoIO_GetNthAvailableDeviceName(ByVal device As StringBuilder, ByVal bufSize As Integer, ByVal vend As Integer, ByVal prd As Integer, ByVal n As Integer) As Integer
        Return GoIO.GoIO_GetNthAvailableDeviceName(device, bufSize, vend, prd, n)
    End Function

    Public Function GoIO_Sensor_Open(ByVal device As StringBuilder, ByVal vend As Integer, ByVal prd As Integer, ByVal strict As Integer) As Integer
        Return GoIO.GoIO_Sensor_Open(device, vend, prd, strict)
    End Function

    Public Function GoIO_Sensor_Close(ByVal handle As Integer) As Integer
        Return GoIO.GoIO_Sensor_Close(handle)
    End Function

    Public Function GoIO_Sensor_SendCmdAndGetResponse(ByVal handle As Integer, ByVal cmd As Integer, ByVal parms As Integer, ByVal parmbytes As Integer, ByVal respbuf As Integer, ByVal respbytes As Integer, ByVal timeout As Integer) As Integer
        Return GoIO.GoIO_Sensor_SendCmdAndGetResponse(handle, cmd, parms, parmbytes, respbuf, respbytes, timeout)
    End Function

    Public Function GoIO_Sensor_GetLatestRawMeasurement(ByVal handle As Integer) As Integer
        Return GoIO.GoIO_Sensor_GetLatestRawMeasurement(handle)
    End Function

    Public Function GoIO_Sensor_ConvertToVoltage(ByVal handle As Integer, ByVal measurement As Integer) As Double
        Return GoIO.GoIO_Sensor_ConvertToVoltage(handle, measurement)
    End Function

    Public Function GoIO_Sensor_CalibrateData(ByVal handle As Integer, ByVal measure As Double) As Double
        Return GoIO.GoIO_Sensor_CalibrateData(handle, measure)
    End Function

    Public Function GoIO_Sensor_DDSMem_SetActiveCalPage(ByVal handle As Integer, ByVal activecal As Integer) As Integer
        Return GoIO.GoIO_Sensor_DDSMem_SetActiveCalPage(handle, activecal)
    End Function

    Public Function GoIO_Sensor_DDSMem_GetCalPage(ByVal handle As Integer, ByVal calpageindex As Integer, ByRef coea As Double, ByRef coeb As Double, ByRef coec As Double, ByVal output As StringBuilder, ByVal units As Short) As Integer
        ' ByRef arguments are passed straight through, so values that the native call writes to
        ' coea, coeb and coec reach this method's caller.
        Return GoIO.GoIO_Sensor_DDSMem_GetCalPage(handle, calpageindex, coea, coeb, coec, output, units)
    End Function

End Class
