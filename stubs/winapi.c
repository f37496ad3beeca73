/*
 * Stand-in for the Windows DLLs that Histogram declares (kernel32, user32, wininet), for Mono on
 * Linux. WindowsApplication1.exe.config maps each DLL name onto this library (dllmap).
 *
 *   kernel32 GetShortPathNameW  this file system has no short names: the existing path comes back
 *                               as it came (a Windows "\" is read as "/" to find the file); 0 when
 *                               it does not exist, the size needed when the buffer is short.
 *   user32   keybd_event, GetKeyState
 *                               a keyboard kept in memory: a key-down then key-up of a lock key
 *                               flips its toggle; GetKeyState gives the toggle in the low bit and
 *                               0x8000 while the key is down.
 *   wininet  InternetOpenA, InternetOpenUrlA, InternetReadFile, InternetCloseHandle
 *                               a real HTTP GET of the URL, http or https alike, sent in plain HTTP
 *                               to the web server named by HISTOGRAM_WEB (a loopback host:port),
 *                               with the URL's host as Host header and its user:password as Basic
 *                               authorization. Without HISTOGRAM_WEB there is no connection.
 */
#include <arpa/inet.h>
#include <netdb.h>
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <sys/socket.h>
#include <sys/stat.h>
#include <unistd.h>

/* ---------------------------------------------------------------- kernel32 */

/* Mono hands a VB Declare's ByVal String over as UTF-8 text, even in a Unicode Declare; the
 * StringBuilder is UTF-16. */
int GetShortPathNameW(const char *long_path, uint16_t *short_path, int cch)
{
    char plain[4096];
    int len, i;
    struct stat st;

    if (long_path == NULL || (len = (int)strlen(long_path)) >= (int)sizeof(plain))
        return 0;
    for (i = 0; i <= len; i++)
        plain[i] = long_path[i] == '\\' ? '/' : long_path[i];
    if (stat(plain, &st) != 0)
        return 0;
    if (short_path == NULL || cch < len + 1)
        return len + 1;
    for (i = 0; i <= len; i++)
        short_path[i] = (unsigned char)long_path[i];
    return len;
}

/* ---------------------------------------------------------------- user32 */

static unsigned char key_down[256];
static unsigned char key_toggle[256];

#define KEYEVENTF_KEYUP 0x2

void keybd_event(unsigned char vk, unsigned char scan, int flags, int extra)
{
    (void)scan;
    (void)extra;
    if (flags & KEYEVENTF_KEYUP) {
        if (key_down[vk])
            key_toggle[vk] ^= 1;
        key_down[vk] = 0;
    } else {
        key_down[vk] = 1;
    }
}

short GetKeyState(int vk)
{
    vk &= 0xff;
    return (key_down[vk] ? 0x8000 : 0) | key_toggle[vk];
}

/* ---------------------------------------------------------------- wininet */

#define MAX_HANDLES 64

struct web_handle {
    int used;
    char *body;
    size_t length;
    size_t offset;
};

static struct web_handle handles[MAX_HANDLES];

static int new_handle(void)
{
    int h;
    for (h = 1; h < MAX_HANDLES; h++) {
        if (!handles[h].used) {
            memset(&handles[h], 0, sizeof(handles[h]));
            handles[h].used = 1;
            return h;
        }
    }
    return 0;
}

int InternetOpenA(const char *agent, int access, const char *proxy, const char *bypass, int flags)
{
    (void)agent;
    (void)access;
    (void)proxy;
    (void)bypass;
    (void)flags;
    return new_handle();
}

static void base64(const char *in, char *out)
{
    static const char table[] = "ABCDEFGHIJKLMNOPQRSTUVWXYZabcdefghijklmnopqrstuvwxyz0123456789+/";
    size_t n = strlen(in), i;
    for (i = 0; i < n; i += 3) {
        unsigned v = (unsigned char)in[i] << 16;
        if (i + 1 < n) v |= (unsigned char)in[i + 1] << 8;
        if (i + 2 < n) v |= (unsigned char)in[i + 2];
        *out++ = table[(v >> 18) & 63];
        *out++ = table[(v >> 12) & 63];
        *out++ = i + 1 < n ? table[(v >> 6) & 63] : '=';
        *out++ = i + 2 < n ? table[v & 63] : '=';
    }
    *out = 0;
}

/* Connects to HISTOGRAM_WEB ("host:port"); -1 when it is not set or does not answer. */
static int connect_web(void)
{
    const char *setting = getenv("HISTOGRAM_WEB");
    char host[256];
    const char *colon;
    struct addrinfo hints, *found = NULL;
    int fd;

    if (setting == NULL || (colon = strrchr(setting, ':')) == NULL || colon - setting >= (int)sizeof(host))
        return -1;
    memcpy(host, setting, (size_t)(colon - setting));
    host[colon - setting] = 0;
    memset(&hints, 0, sizeof(hints));
    hints.ai_socktype = SOCK_STREAM;
    if (getaddrinfo(host, colon + 1, &hints, &found) != 0)
        return -1;
    fd = socket(found->ai_family, SOCK_STREAM, 0);
    if (fd >= 0 && connect(fd, found->ai_addr, found->ai_addrlen) != 0) {
        close(fd);
        fd = -1;
    }
    freeaddrinfo(found);
    return fd;
}

int InternetOpenUrlA(int session, const char *url, const char *headers, int headers_length, int flags, int context)
{
    char host[512] = "", user[512] = "", auth[1100] = "", request[8192];
    const char *rest, *slash, *at, *path;
    char *reply = NULL, *body;
    size_t size = 0;
    ssize_t got;
    char chunk[4096];
    int fd, h;

    (void)headers;
    (void)headers_length;
    (void)flags;
    (void)context;
    if (session <= 0 || session >= MAX_HANDLES || !handles[session].used || url == NULL)
        return 0;
    rest = strstr(url, "://");
    rest = rest ? rest + 3 : url;
    slash = strchr(rest, '/');
    path = slash ? slash : "/";
    if (slash == NULL)
        slash = rest + strlen(rest);
    at = memchr(rest, '@', (size_t)(slash - rest));
    if (at != NULL) {
        snprintf(user, sizeof(user), "%.*s", (int)(at - rest), rest);
        base64(user, auth);
        rest = at + 1;
    }
    snprintf(host, sizeof(host), "%.*s", (int)(slash - rest), rest);

    fd = connect_web();
    if (fd < 0)
        return 0;
    snprintf(request, sizeof(request), "GET %s HTTP/1.0\r\nHost: %s\r\n%s%s%sConnection: close\r\n\r\n", path, host,
             auth[0] ? "Authorization: Basic " : "", auth, auth[0] ? "\r\n" : "");
    if (write(fd, request, strlen(request)) < 0) {
        close(fd);
        return 0;
    }
    while ((got = read(fd, chunk, sizeof(chunk))) > 0) {
        reply = realloc(reply, size + (size_t)got + 1);
        memcpy(reply + size, chunk, (size_t)got);
        size += (size_t)got;
    }
    close(fd);
    if (reply == NULL)
        return 0;
    reply[size] = 0;
    body = strstr(reply, "\r\n\r\n");
    h = new_handle();
    if (h == 0 || body == NULL) {
        free(reply);
        return 0;
    }
    body += 4;
    handles[h].length = size - (size_t)(body - reply);
    handles[h].body = malloc(handles[h].length + 1);
    memcpy(handles[h].body, body, handles[h].length);
    free(reply);
    return h;
}

short InternetReadFile(int h, char *buffer, int to_read, int *read_count)
{
    size_t n;
    *read_count = 0;
    if (h <= 0 || h >= MAX_HANDLES || !handles[h].used || buffer == NULL)
        return 0;
    n = handles[h].length - handles[h].offset;
    if (n > (size_t)to_read)
        n = (size_t)to_read;
    if (handles[h].body != NULL)
        memcpy(buffer, handles[h].body + handles[h].offset, n);
    handles[h].offset += n;
    *read_count = (int)n;
    return 1;
}

short InternetCloseHandle(int h)
{
    if (h <= 0 || h >= MAX_HANDLES || !handles[h].used)
        return 0;
    free(handles[h].body);
    memset(&handles[h], 0, sizeof(handles[h]));
    return 1;
}
