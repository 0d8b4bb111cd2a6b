/* Stand-in for USER32.DLL under Mono on Linux (no Windows window manager here).
 * Only the functions the project declares; each answers as the call succeeding would.
 * Built as libuser32.so (for "user32.dll" and "user32") and libUSER32.DLL.so (for "USER32.DLL"). */
#include <stdint.h>
#include <unistd.h>
#include <sys/syscall.h>

typedef intptr_t HANDLE;

HANDLE GetSystemMenu(HANDLE hWnd, int bRevert) { return hWnd ? hWnd : 1; }
int RemoveMenu(HANDLE hMenu, int nPosition, int wFlags) { return 1; }
int SetForegroundWindow(HANDLE hWnd) { return 1; }
HANDLE GetForegroundWindow(void) { return 0; }
int ShowWindow(HANDLE hWnd, int nCmdShow) { return 1; }
int ShowWindowAsync(HANDLE hWnd, int nCmdShow) { return 1; }
int IsIconic(HANDLE hWnd) { return 0; }
int AttachThreadInput(int idAttach, int idAttachTo, int fAttach) { return 1; }
int LockWindowUpdate(HANDLE hWndLock) { return 1; }
int SetWindowPos(HANDLE hWnd, HANDLE after, int x, int y, int cx, int cy, int uFlags) { return 1; }
intptr_t SendMessageA(HANDLE hWnd, int msg, intptr_t wParam, intptr_t lParam) { return 0; }

/* The window belongs to this process: its id, and the calling thread's id as the thread. */
int GetWindowThreadProcessId(HANDLE hWnd, int *lpdwProcessId)
{
    if (lpdwProcessId) *lpdwProcessId = (int)getpid();
    return (int)syscall(SYS_gettid);
}
