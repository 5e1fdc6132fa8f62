/* Stand-in for Windows' user32.dll: the four calls the player declares. SendMessageW toggles a
   microphone-muted state, keybd_event holds and releases keys, GetAsyncKeyState reports a held key
   (a key held by keybd_event, or the right Ctrl key held on the X display), ShowWindow succeeds for a
   window handle. Each call writes one line to standard error; GetAsyncKeyState only when a key is down. */
#include <stdio.h>
#include <stdint.h>
#include <dlfcn.h>

#define WM_APPCOMMAND 0x319
#define APPCOMMAND_MICROPHONE_VOLUME_MUTE 0x18
#define VK_RCONTROL 163
#define KEYEVENTF_KEYUP 2

static int microphone_muted;
static unsigned char held[256];

intptr_t SendMessageW(intptr_t hwnd, uint32_t msg, intptr_t wparam, intptr_t lparam)
{
    if (msg == WM_APPCOMMAND && ((lparam >> 16) & 0xfff) == APPCOMMAND_MICROPHONE_VOLUME_MUTE)
        microphone_muted = !microphone_muted;
    fprintf(stderr, "user32 SendMessageW %#x %#lx microphone %s\n", msg, (long)lparam,
            microphone_muted ? "muted" : "live");
    return 0;
}

int32_t ShowWindow(intptr_t hwnd, int32_t cmd)
{
    fprintf(stderr, "user32 ShowWindow %#lx %d\n", (long)hwnd, cmd);
    return hwnd != 0;
}

void keybd_event(uint8_t vk, uint8_t scan, uint32_t flags, intptr_t extra)
{
    held[vk] = !(flags & KEYEVENTF_KEYUP);
    fprintf(stderr, "user32 keybd_event %d %s\n", vk, held[vk] ? "down" : "up");
}

/* The right Ctrl key on the X display, read through libX11 where a display is open. */
static int x_right_control_down(void)
{
    static void *(*open_display)(const char *);
    static unsigned char (*keysym_to_keycode)(void *, unsigned long);
    static int (*query_keymap)(void *, char *);
    static void *display;
    static int tried;
    char keys[32];
    if (!tried) {
        tried = 1;
        void *x11 = dlopen("libX11.so.6", RTLD_LAZY);
        if (!x11)
            return 0;
        open_display = dlsym(x11, "XOpenDisplay");
        keysym_to_keycode = dlsym(x11, "XKeysymToKeycode");
        query_keymap = dlsym(x11, "XQueryKeymap");
        display = open_display ? open_display(NULL) : NULL;
    }
    if (!display)
        return 0;
    unsigned char code = keysym_to_keycode(display, 0xffe4 /* XK_Control_R */);
    query_keymap(display, keys);
    return code && (keys[code / 8] >> (code % 8)) & 1;
}

int16_t GetAsyncKeyState(int32_t vk)
{
    int down = vk >= 0 && vk < 256 && (held[vk] || (vk == VK_RCONTROL && x_right_control_down()));
    if (down)
        fprintf(stderr, "user32 GetAsyncKeyState %d down\n", vk);
    return down ? (int16_t)0x8000 : 0;
}
