/* Stand-in for Windows' user32.dll: answers success for the two calls Form1 makes.
   It registers nothing and delivers no key presses. Built into libuser32.so, which Mono
   loads for "user32.dll". */
#include <stdio.h>

int RegisterHotKey(void *hwnd, int id, int modifiers, int vk)
{
    fprintf(stderr, "user32 stand-in: RegisterHotKey id %d, modifiers %d, key %c\n", id, modifiers, vk);
    return 1;
}

int UnregisterHotKey(void *hwnd, int id)
{
    fprintf(stderr, "user32 stand-in: UnregisterHotKey id %d\n", id);
    return 1;
}
