/*
 * Stand-in for the Windows-only winhttp.dll that GET_ProxyPacUrl (002_HAccess, and its C# copy
 * in 004) calls for proxy mode 4. It exports the four functions declared there, with the
 * structures as Mono marshals them on 64-bit Linux: BOOL and the declared Integers are 4 bytes,
 * session handles pointer-sized, strings are UTF-16 pointers, the user agent an ANSI (UTF-8)
 * string. The PAC script named by the configuration URL is fetched (http:// by a plain HTTP GET,
 * anything else read as a file) and evaluated by Debian's pacparser; its "PROXY host:port"
 * entries become the proxy list.
 * Linux has no IE proxy settings, so the current user's are reported as none set.
 */
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <netdb.h>
#include <sys/socket.h>
#include <unistd.h>
#include <pacparser.h>

typedef uint16_t wchar16;

typedef struct {
    int fAutoDetect;
    wchar16 *lpszAutoConfigUrl, *lpszProxy, *lpszProxyBypass;
} IE_PROXY_CONFIG;

typedef struct {
    int dwFlags, dwAutoDetectFlags;
    wchar16 *lpszAutoConfigUrl;
    int lpvReserved, dwReserved, fAutoLogonIfChallenged;
} AUTOPROXY_OPTIONS;

typedef struct {
    int dwAccessType;
    wchar16 *lpszProxy, *lpszProxyBypass;
} PROXY_INFO;

#define AUTOPROXY_CONFIG_URL 2
#define ACCESS_TYPE_NO_PROXY 1
#define ACCESS_TYPE_NAMED_PROXY 3

static int sessions;

/* UTF-16 to UTF-8 (characters of the Basic Multilingual Plane). */
static char *narrow(const wchar16 *w)
{
    size_t n = 0;
    while (w[n]) n++;
    char *s = malloc(n * 3 + 1), *p = s;
    for (; *w; w++) {
        if (*w < 0x80) *p++ = (char)*w;
        else if (*w < 0x800) { *p++ = 0xC0 | *w >> 6; *p++ = 0x80 | (*w & 0x3F); }
        else { *p++ = 0xE0 | *w >> 12; *p++ = 0x80 | (*w >> 6 & 0x3F); *p++ = 0x80 | (*w & 0x3F); }
    }
    *p = '\0';
    return s;
}

/* ASCII to UTF-16, in memory Mono frees after reading the string. */
static wchar16 *widen(const char *s)
{
    size_t i, n = strlen(s);
    wchar16 *w = malloc((n + 1) * sizeof *w);
    for (i = 0; i <= n; i++) w[i] = (unsigned char)s[i];
    return w;
}

/* GET of an http:// URL; gives the body of a 200 answer, else NULL. */
static char *http_get(const char *url)
{
    char host[256], port[8] = "80", *body = NULL, *buf, *end;
    const char *h = url + 7, *path = strchr(h, '/'), *colon;
    size_t len = 0, cap = 65536;
    ssize_t got;
    struct addrinfo hints = { 0 }, *ai;
    int fd;
    if (!path) path = "/";
    colon = memchr(h, ':', path - h);
    snprintf(host, sizeof host, "%.*s", (int)((colon ? colon : path) - h), h);
    if (colon) snprintf(port, sizeof port, "%.*s", (int)(path - colon - 1), colon + 1);
    hints.ai_socktype = SOCK_STREAM;
    if (getaddrinfo(host, port, &hints, &ai) != 0) return NULL;
    fd = socket(ai->ai_family, SOCK_STREAM, 0);
    if (fd < 0 || connect(fd, ai->ai_addr, ai->ai_addrlen) != 0) {
        if (fd >= 0) close(fd);
        freeaddrinfo(ai);
        return NULL;
    }
    freeaddrinfo(ai);
    buf = malloc(cap);
    len = snprintf(buf, cap, "GET %s HTTP/1.0\r\nHost: %s\r\nConnection: close\r\n\r\n", path, host);
    if (write(fd, buf, len) == (ssize_t)len) {
        len = 0;
        while ((got = read(fd, buf + len, cap - len - 1)) > 0)
            if ((len += got) == cap - 1) buf = realloc(buf, cap *= 2);
        buf[len] = '\0';
        end = strstr(buf, "\r\n\r\n");
        if (end && strncmp(buf + 8, " 200", 4) == 0) body = strdup(end + 4);
    }
    close(fd);
    free(buf);
    return body;
}

intptr_t WinHttpOpen(const char *userAgent, int accessType, int proxyName, int proxyBypass, int flags)
{
    (void)userAgent; (void)accessType; (void)proxyName; (void)proxyBypass; (void)flags;
    return ++sessions;
}

int WinHttpCloseHandle(intptr_t handle)
{
    return handle != 0;
}

int WinHttpGetIEProxyConfigForCurrentUser(IE_PROXY_CONFIG *config)
{
    memset(config, 0, sizeof *config);
    return 1;
}

/* Only a configuration URL is looked up; auto-detection (WPAD over DHCP and DNS) finds nothing here. */
int WinHttpGetProxyForUrl(intptr_t session, const wchar16 *url, AUTOPROXY_OPTIONS *options, PROXY_INFO *info)
{
    char *dest, *pac, *script = NULL, host[256], list[1024] = "", *found, *word;
    const char *h;
    int ok = 0;
    if (session == 0 || !(options->dwFlags & AUTOPROXY_CONFIG_URL) || !options->lpszAutoConfigUrl)
        return 0;
    dest = narrow(url);
    pac = narrow(options->lpszAutoConfigUrl);
    h = strstr(dest, "://");
    h = h ? h + 3 : dest;
    snprintf(host, sizeof host, "%.*s", (int)strcspn(h, ":/"), h);
    if (pacparser_init()) {
        if (strncmp(pac, "http://", 7) == 0 ? (script = http_get(pac)) && pacparser_parse_pac_string(script)
                : pacparser_parse_pac_file(strncmp(pac, "file://", 7) == 0 ? pac + 7 : pac)) {
            found = pacparser_find_proxy(dest, host);
            found = found ? strdup(found) : NULL;
            for (word = found ? strtok(found, ";") : NULL; word; word = strtok(NULL, ";")) {
                word += strspn(word, " ");
                if (strncmp(word, "PROXY ", 6) != 0) continue;
                if (*list) strncat(list, ";", sizeof list - strlen(list) - 1);
                strncat(list, word + 6 + strspn(word + 6, " "), sizeof list - strlen(list) - 1);
            }
            ok = found != NULL;
            free(found);
        }
        pacparser_cleanup();
    }
    if (ok) {
        info->dwAccessType = *list ? ACCESS_TYPE_NAMED_PROXY : ACCESS_TYPE_NO_PROXY;
        info->lpszProxy = *list ? widen(list) : NULL;
        info->lpszProxyBypass = NULL;
    }
    free(dest); free(pac); free(script);
    return ok;
}
