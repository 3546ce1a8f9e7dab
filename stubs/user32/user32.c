/* Stand-in for the two calls of Windows' user32.dll that norvato makes (GetClassLongA, SetClassLongA).
   Mono loads it as libuser32.so from beside the exe. It keeps each value per window and index, as
   Windows keeps the class style, and SetClassLongA returns the previous one. */
#include <stdint.h>

#define SLOTS 256
static struct { int32_t hwnd, index, value, used; } slot[SLOTS];

static int find(int32_t hwnd, int32_t index)
{
    int i, empty = -1;
    for (i = 0; i < SLOTS; i++) {
        if (slot[i].used && slot[i].hwnd == hwnd && slot[i].index == index) return i;
        if (!slot[i].used && empty < 0) empty = i;
    }
    if (empty < 0) empty = (uint32_t)hwnd % SLOTS;
    slot[empty].hwnd = hwnd; slot[empty].index = index; slot[empty].value = 0; slot[empty].used = 1;
    return empty;
}

int32_t GetClassLongA(int32_t hwnd, int32_t index) { return slot[find(hwnd, index)].value; }

int32_t SetClassLongA(int32_t hwnd, int32_t index, int32_t value)
{
    int i = find(hwnd, index);
    int32_t old = slot[i].value;
    slot[i].value = value;
    return old;
}
