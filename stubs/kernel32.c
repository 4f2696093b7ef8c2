/* Stand-in for FormatMessage of kernel32.dll, the Windows DLL that Debugging.ResultOfAPICall calls to
   turn an error code into its message text and that Mono does not have. The program's .exe.config
   maps kernel32.dll to this library (libkernel32.so), which the build compiles beside the program. */
#include <stdio.h>

int FormatMessage(int flags, long long *source, int messageId, int languageId, char *buffer, int size, int arguments)
{
    int n;
    if (messageId == 0)
        n = snprintf(buffer, size, "The operation completed successfully.\r\n");
    else
        n = snprintf(buffer, size, "Error %d.\r\n", messageId);
    return n < size ? n : size - 1;
}
