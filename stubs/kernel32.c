/* Stand-in for kernel32.dll's SetProcessWorkingSetSize, which Mono cannot find off Windows.
   FrmMain's Timer1 calls it every 5 s; here it trims nothing and reports success.
   TelneTo.exe.config maps kernel32.dll to this library. */
int SetProcessWorkingSetSize(void *process, int min, int max) { return 1; }
int SetProcessWorkingSetSizeW(void *process, int min, int max) { return 1; }
