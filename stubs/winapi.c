/*
 * Stand-in for the Windows DLLs user32 and kernel32 (not the real ones): only the four calls
 * that SQLConvert.vb declares, so that Mono can load them on Linux. Built twice, as
 * libuser32.so and libkernel32.so, beside SQLConvert.exe. No key is really grabbed: a hot key
 * is only recorded, and WM_HOTKEY never arrives from here.
 */
#include <stdint.h>
#include <string.h>

#define MAX_ENTRIES 64

static char atoms[MAX_ENTRIES][256];
static int atom_refs[MAX_ENTRIES];
static struct { void *hwnd; int id; int used; } hotkeys[MAX_ENTRIES];

/* Atoms 0xC000 and up, one per name; the same name gives the same atom. */
short GlobalAddAtomA(const char *name)
{
    int i, free_slot = -1;
    if (name == NULL || name[0] == '\0' || strlen(name) >= sizeof atoms[0])
        return 0;
    for (i = 0; i < MAX_ENTRIES; i++) {
        if (atom_refs[i] > 0 && strcmp(atoms[i], name) == 0) {
            atom_refs[i]++;
            return (short)(0xC000 + i);
        }
        if (atom_refs[i] == 0 && free_slot < 0)
            free_slot = i;
    }
    if (free_slot < 0)
        return 0;
    strcpy(atoms[free_slot], name);
    atom_refs[free_slot] = 1;
    return (short)(0xC000 + free_slot);
}

/* Returns 0 on success, the atom itself when it was not found. */
short GlobalDeleteAtom(short atom)
{
    int i = (unsigned short)atom - 0xC000;
    if (i < 0 || i >= MAX_ENTRIES || atom_refs[i] == 0)
        return atom;
    atom_refs[i]--;
    return 0;
}

/* Non-zero on success; a (window, id) pair registers once. */
int RegisterHotKey(void *hwnd, int id, int modifiers, int vk)
{
    int i, free_slot = -1;
    (void)modifiers;
    (void)vk;
    for (i = 0; i < MAX_ENTRIES; i++) {
        if (hotkeys[i].used && hotkeys[i].hwnd == hwnd && hotkeys[i].id == id)
            return 0;
        if (!hotkeys[i].used && free_slot < 0)
            free_slot = i;
    }
    if (free_slot < 0)
        return 0;
    hotkeys[free_slot].hwnd = hwnd;
    hotkeys[free_slot].id = id;
    hotkeys[free_slot].used = 1;
    return 1;
}

int UnregisterHotKey(void *hwnd, int id)
{
    int i;
    for (i = 0; i < MAX_ENTRIES; i++) {
        if (hotkeys[i].used && hotkeys[i].hwnd == hwnd && hotkeys[i].id == id) {
            hotkeys[i].used = 0;
            return 1;
        }
    }
    return 0;
}
