/* Plain stand-in for the HASP network key driver AECHSP32.DLL (a device whose driver can't be had
   here). Under Mono, VELNONIA.exe.config maps the DLL to this library, built by src/VELNONIA.vbproj.
   No key is ever found: login and logout answer -1, which funLogin/funLogout (basHaspCheck) hand on
   as SP_MODE, so the program stays in evaluation mode. */

#define HASP_NO_KEY (-1)

int HaspLogIn(int SeedCode, int ProgramNum, int pass1, int pass2,
              int RetValue1, int RetValue2, int RetValue3, int RetValue4)
{
    return HASP_NO_KEY;
}

int HaspLogOut(int SeedCode, int ProgramNum, int pass1, int pass2,
               int RetValue1, int RetValue2, int RetValue3, int RetValue4, int LoginMode)
{
    return HASP_NO_KEY;
}
