/* Stand-in for the few Windows functions (user32) that the program calls and Mono lacks.
   Built by the program's build with the machine's C compiler; mapped by <dllmap> entries. */

/* LockWindowUpdate: there is nothing to freeze here; report success. */
int LockWindowUpdate(void *hWndLock)
{
    (void)hWndLock;
    return 1;
}
