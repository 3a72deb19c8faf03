/* Stand-in for the Windows shell32.dll, which can't be had here: libshell32.so, placed beside the
 * program, exports the one call that frmBrowser makes. SHGetKnownFolderPath gives the user's
 * Downloads folder ($HOME/Downloads) for its known-folder id, as a UTF-16 string that the caller
 * frees; any other id gets E_INVALIDARG. */
#include <stdint.h>
#include <stdlib.h>
#include <string.h>

typedef struct { uint32_t d1; uint16_t d2, d3; uint8_t d4[8]; } GUID;

static const GUID FOLDERID_Downloads = {0x374DE290, 0x123F, 0x4565, {0x91, 0x64, 0x39, 0xC4, 0x92, 0x5E, 0x46, 0x7B}};

int32_t SHGetKnownFolderPath(const GUID *rfid, uint32_t flags, void *token, uint16_t **path)
{
    const char *home = getenv("HOME");
    size_t i, len;
    uint16_t *wide;
    (void)flags;
    (void)token;
    *path = NULL;
    if (rfid == NULL || memcmp(rfid, &FOLDERID_Downloads, sizeof(GUID)) != 0 || home == NULL)
        return (int32_t)0x80070057; /* E_INVALIDARG */
    len = strlen(home) + strlen("/Downloads");
    wide = malloc((len + 1) * sizeof(uint16_t));
    if (wide == NULL)
        return (int32_t)0x8007000E; /* E_OUTOFMEMORY */
    for (i = 0; home[i]; i++)
        wide[i] = (unsigned char)home[i];
    for (len = 0; "/Downloads"[len]; len++)
        wide[i + len] = (uint16_t)"/Downloads"[len];
    wide[i + len] = 0;
    *path = wide;
    return 0;
}
