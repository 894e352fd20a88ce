/*
 * Stand-in for the Windows library User32, which Linux lacks: built into libUser32.so
 * beside Consumer.exe, where Mono finds it for Declare ... Lib "User32".
 * Only GetSystemMetrics, the one function the console calls. It answers the scroll-bar
 * metrics with the 16 pixels that Mono's WinForms draws (SystemInformation) and 0 for the rest.
 */
short GetSystemMetrics(short nIndex)
{
    switch (nIndex) {
    case 2:  /* SM_CXVSCROLL */
    case 3:  /* SM_CYHSCROLL */
    case 20: /* SM_CYVSCROLL */
    case 21: /* SM_CXHSCROLL */
        return 16;
    default:
        return 0;
    }
}
