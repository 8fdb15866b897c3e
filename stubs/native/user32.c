/* Stand-in for the one user32.dll function the wizard calls, which Mono lacks: GetActiveWindow
 * answers 0 (no active window). Built as libuser32.so by stubs/instrument.sh. */
long GetActiveWindow(void)
{
    return 0;
}
