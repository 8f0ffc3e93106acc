/*
 * Stand-in for the Windows user32.dll, built into libuser32.so so that Mono's DllImport
 * finds it. Only the member that BrireTro calls unconditionally is here: GetWindow, from
 * CustomComboBox.OnHandleCreated. Under Mono a ComboBox has no native edit child window, so
 * it answers none (NULL) and CustomComboBox skips subclassing the edit window.
 */
#include <stddef.h>

void *GetWindow(void *hwnd, int wCmd)
{
    (void)hwnd;
    (void)wCmd;
    return NULL;
}
