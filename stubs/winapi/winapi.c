/* Stand-in for the two Windows API calls that PrintableRichTextBox makes (kernel32's LoadLibrary
 * and user32's SendMessage); it is not Windows' code. It is built into libwinapi.so on machines
 * that are not Windows, and App.config beside it tells Mono to take both DLLs from it. */
#include <stddef.h>
#include <stdint.h>

#define WM_USER 0x0400
#define EM_FORMATRANGE (WM_USER + 57)

typedef struct { int32_t left, top, right, bottom; } rect_t;
typedef struct { int32_t min, max; } char_range_t;
typedef struct { void *hdc, *hdc_target; rect_t margin, page; char_range_t range; } format_range_t;

/* No Windows library can be loaded here, so the caller keeps the base window class. */
void *LoadLibrary(const void *file_name)
{
    (void)file_name;
    return NULL;
}

/* EM_FORMATRANGE answers that the whole range was laid out: the index after its last character.
 * Freeing the cached layout (no structure) and every other message answer 0. */
int32_t SendMessage(void *window, int32_t message, int32_t wparam, void *lparam)
{
    (void)window;
    (void)wparam;
    if (message == EM_FORMATRANGE && lparam != NULL)
        return ((format_range_t *)lparam)->range.max;
    return 0;
}
