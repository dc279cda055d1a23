/* Stand-in for the four user32.dll functions that the calculator calls and that Mono's own
 * user32 mapping lacks (SetFocus, FlashWindowEx, GetSystemMenu, EnableMenuItem). Mono loads
 * it as libuser32.so from the program's folder when the program is built off Windows. There is
 * no window manager to ask here, so each call does nothing and returns 0. */
int SetFocus(int hwnd) { return 0; }
int FlashWindowEx(void *pfwi) { return 0; }
int GetSystemMenu(int hwnd, int revert) { return 0; }
int EnableMenuItem(int menu, int ideEnableItem, int enable) { return 0; }
