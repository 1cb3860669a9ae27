/* Stand-in for user32.dll's DestroyIcon, which GenerateIcon calls after every reading. Under Mono,
 * System.Drawing owns the icon, so there is nothing to release: it answers success. */
int DestroyIcon(void *handle) { return 1; }
