/* Stand-in for Windows' user32.dll, which Mono doesn't have: only GetWindowLongA and
   SetWindowLongA, declared in AClock/src/Systems/Win32API.vb and called by FormClock's
   AddStyle/RemoveStyle. It keeps each window's value per index, so that what SetWindowLongA
   stores GetWindowLongA returns; it changes no real window. start.sh builds it as
   bin/libUser32.so and puts it on LD_LIBRARY_PATH. */
#include <stdint.h>
#include <stdlib.h>

typedef struct Entry {
    intptr_t hWnd;
    int32_t nIndex;
    int32_t value;
    struct Entry *next;
} Entry;

static Entry *entries = NULL;

static Entry *find(intptr_t hWnd, int32_t nIndex, int create)
{
    Entry *e;
    for (e = entries; e != NULL; e = e->next)
        if (e->hWnd == hWnd && e->nIndex == nIndex)
            return e;
    if (!create)
        return NULL;
    e = calloc(1, sizeof(Entry));
    e->hWnd = hWnd;
    e->nIndex = nIndex;
    e->next = entries;
    entries = e;
    return e;
}

int32_t GetWindowLongA(intptr_t hWnd, int32_t nIndex)
{
    Entry *e = find(hWnd, nIndex, 0);
    return e != NULL ? e->value : 0;
}

int32_t SetWindowLongA(intptr_t hWnd, int32_t nIndex, int32_t dwNewLong)
{
    Entry *e = find(hWnd, nIndex, 1);
    int32_t previous = e->value;
    e->value = dwNewLong;
    return previous;
}
