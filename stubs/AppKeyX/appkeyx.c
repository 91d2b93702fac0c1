/* Stand-in for the native licence DLL AppKeyX.dll: there is no licence here, so it always refuses. */

/* 0: no valid value, the plainest "nothing" for an int answer; no input makes another. */
int lzeqnqbp(int x)
{
    return 0;
}

/* 0 = FALSE (4-byte Win32 BOOL): the check says no to any input. */
int suesappw(int x, int y)
{
    return 0;
}
