/*
 * Stand-in for the Windows DLL calls the program makes (kernel32 GetSystemDefaultLCID,
 * GetLocaleInfoA, SetLocaleInfoA; user32 LoadKeyboardLayoutA). Those DLLs don't exist under
 * Mono, so this library is loaded in their place through the dllmap in App.config.
 * One locale only: the one the environment (LC_ALL, LC_TIME, LANG) gives. Its short date
 * format starts as that locale's own and is kept, for this process, where SetLocaleInfoA
 * puts it; GetLocaleInfoA reads it back.
 * Build: gcc -shared -fPIC -O2 -o libbrarimexwin.so winapi.c
 */
#include <stdint.h>
#include <stdlib.h>
#include <string.h>
#include <locale.h>
#include <langinfo.h>

#define LOCALE_SSHORTDATE 0x1F
#define LOCALE_NOUSEROVERRIDE 0x80000000u
#define MAX_LOCALE_TEXT 80

static char userShortDate[MAX_LOCALE_TEXT]; /* the user's override, "" while none is set */

static const char *LocaleName(void)
{
    const char *names[] = { "LC_ALL", "LC_TIME", "LANG" };
    for (int i = 0; i < 3; i++) {
        const char *v = getenv(names[i]);
        if (v != NULL && *v != '\0') return v;
    }
    return "C";
}

/* Windows locale ids of the locales this program is used in; any other answers the user default. */
static int32_t LcidOf(const char *name)
{
    static const struct { const char *name; int32_t lcid; } ids[] = {
        { "C", 0x007F }, { "POSIX", 0x007F }, { "en_US", 0x0409 }, { "en_GB", 0x0809 },
        { "sr_RS@latin", 0x241A }, { "sr_RS", 0x281A }, { "sr_ME", 0x2C1A }, { "hr_HR", 0x041A },
        { "bs_BA", 0x141A }, { "sl_SI", 0x0424 }, { "mk_MK", 0x042F }, { "de_DE", 0x0407 },
    };
    char base[64];
    size_t n = strcspn(name, ".@");
    if (n >= sizeof base) return 0x0400;
    memcpy(base, name, n);
    base[n] = '\0';
    const char *modifier = strchr(name, '@');
    if (modifier != NULL && strlen(base) + strlen(modifier) < sizeof base) strcat(base, modifier);
    for (size_t i = 0; i < sizeof ids / sizeof ids[0]; i++)
        if (strcmp(ids[i].name, base) == 0) return ids[i].lcid;
    return 0x0400;
}

/* The locale's own short date, its C format (%d.%m.%Y) written as a Windows picture (dd.MM.yyyy). */
static void LocaleShortDate(char *out, size_t size)
{
    const char *fmt = "%m/%d/%y";
    locale_t loc = newlocale(LC_TIME_MASK, "", (locale_t)0);
    if (loc != (locale_t)0) fmt = nl_langinfo_l(D_FMT, loc);
    size_t o = 0;
    for (const char *p = fmt; *p != '\0' && o + 5 < size; p++) {
        const char *part = NULL;
        if (*p == '%' && p[1] != '\0') {
            p++;
            while (*p == 'E' || *p == 'O' || *p == '-' || *p == '0' || *p == '_') p++;
            switch (*p) {
            case 'd': part = "dd"; break;
            case 'e': part = "d"; break;
            case 'm': part = "MM"; break;
            case 'y': part = "yy"; break;
            case 'Y': part = "yyyy"; break;
            case 'D': part = "MM/dd/yy"; break;
            case 'F': part = "yyyy-MM-dd"; break;
            default: part = ""; break;
            }
            size_t len = strlen(part);
            if (o + len >= size) break;
            memcpy(out + o, part, len);
            o += len;
        } else {
            out[o++] = *p;
        }
    }
    out[o] = '\0';
    if (loc != (locale_t)0) freelocale(loc);
}

int32_t GetSystemDefaultLCID(void)
{
    return LcidOf(LocaleName());
}

/* Returns the characters written with the closing null, or with cchData 0 the room needed; 0 on failure. */
int32_t GetLocaleInfoA(int32_t Locale, uint32_t LCType, char *lpLCData, int32_t cchData)
{
    char own[MAX_LOCALE_TEXT];
    const char *value;
    (void)Locale;
    if ((LCType & ~LOCALE_NOUSEROVERRIDE) != LOCALE_SSHORTDATE || cchData < 0) return 0;
    if (userShortDate[0] != '\0' && !(LCType & LOCALE_NOUSEROVERRIDE)) {
        value = userShortDate;
    } else {
        LocaleShortDate(own, sizeof own);
        value = own;
    }
    int32_t needed = (int32_t)strlen(value) + 1;
    if (cchData == 0) return needed;
    if (lpLCData == NULL || cchData < needed) return 0;
    memcpy(lpLCData, value, (size_t)needed);
    return needed;
}

/* Sets the user's short date format (every locale id means the user's). Nonzero on success. */
int32_t SetLocaleInfoA(int32_t Locale, uint32_t LCType, const char *lpLCData)
{
    (void)Locale;
    if (LCType != LOCALE_SSHORTDATE || lpLCData == NULL) return 0;
    size_t len = strlen(lpLCData);
    if (len == 0 || len >= MAX_LOCALE_TEXT) return 0;
    memcpy(userShortDate, lpLCData, len + 1);
    return 1;
}

/* Answers as a system with the layout loaded: its handle, language id in both halves (0x04090409). */
int64_t LoadKeyboardLayoutA(const char *pwszKLID, int64_t Flags)
{
    char *end;
    (void)Flags;
    if (pwszKLID == NULL || strlen(pwszKLID) != 8) return 0;
    unsigned long klid = strtoul(pwszKLID, &end, 16);
    if (*end != '\0' || klid == 0) return 0;
    int64_t lang = (int64_t)(klid & 0xFFFF);
    return (lang << 16) | lang;
}
