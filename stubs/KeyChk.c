/* Stand-in for KeyChk.dll, the library of a hardware key that can't be had here. It answers
   every call as a machine with no key attached: Err_Code, the record's first two bytes, is set
   to 1, and every other byte is left as it came. Built into stubs/libKeyChk.so (see README). */
#include <stdint.h>

void KeyChk(int16_t *scb)
{
    scb[0] = 1;
}
