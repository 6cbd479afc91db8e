/*
 * printer.c - stand-in for the card printer's driver DLLs (PDR45CX2.dll, PDR46CX2.dll).
 * This is not the real driver: it simulates the printers. Shared simulation core: the item
 * tables, the state file printers.txt (read before each call, written after each change),
 * status, counters, security lock, jobs, IPSec data and the validation of written items.
 */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <time.h>
#include <arpa/inet.h>
#include "printer.h"

#define STATE_FILE "printers.txt"

CORE STATE g_state;

/*
 * INFO items. The ID of an item is its index; this list mirrors the INFO item list of
 * src/Common.vb in the same order, so keep the two in step. The range (lo, hi, alt1, alt2)
 * applies to writable ints only.
 */
static const ITEMDEF info_items[INFO_COUNT] = {
    {"iInkCode", K_INT, C_RO, 0, 0, -1, -1, "0"},
    {"iSetInkPanel", K_INT, C_RO, 0, 0, -1, -1, "250"},
    {"sLotNumber", K_TEXT, C_RO, 0, 0, -1, -1, "LOT0001"},
    {"iTagFilmCode", K_INT, C_RO, 0, 0, -1, -1, "0"},
    {"iFilmQuantDetail", K_INT, C_RO, 0, 0, -1, -1, "40"},
    {"iSetFilmPanel", K_INT, C_RO, 0, 0, -1, -1, "500"},
    {"sFilmLotNumber", K_TEXT, C_RO, 0, 0, -1, -1, "FLM0001"},
    {"iTotalCount", K_INT, C_COUNTER, 0, 0, -1, -1, "1200"},
    {"iFreeCount", K_INT, C_COUNTER, 0, 0, -1, -1, "35"},
    {"iHeadCount", K_INT, C_COUNTER, 0, 0, -1, -1, "1100"},
    {"iCleanCount", K_INT, C_COUNTER, 0, 0, -1, -1, "480"},
    {"iErrorCount", K_INT, C_COUNTER, 0, 0, -1, -1, "3"},
    {"iLamiTotalCount", K_INT, C_COUNTER, 0, 0, -1, -1, "0"},
    {"iLamiCleanCount", K_INT, C_COUNTER, 0, 0, -1, -1, "0"},
    {"iFilmCode", K_INT, C_RW, 0, 2, -1, -1, "0"},
    {"iCardCode", K_INT, C_RW, 0, 2, -1, -1, "0"},
    {"iRTTemp", K_INT, C_RW, 0, 4, -1, -1, "2"},
    {"iRTSpeedF", K_INT, C_RW, 0, 5, -1, -1, "1"},
    {"iRTSpeedB", K_INT, C_RW, 0, 5, -1, -1, "1"},
    {"iRTSpeedUVF", K_INT, C_RW, 0, 5, 255, -1, "3"},
    {"iRTSpeedUVB", K_INT, C_RW, 0, 5, 255, -1, "3"},
    {"iCFTemp", K_INT, C_RW, 0, 5, 10, -1, "3"},
    {"iCFSpeed", K_INT, C_RW, 0, 4, -1, -1, "2"},
    {"iPeelWaitTime", K_INT, C_RW, 0, 255, -1, -1, "0"},
    {"iMGPrint", K_INT, C_RW, 0, 255, -1, -1, "0"},
    {"iStandbyMode", K_INT, C_RW, 0, 255, -1, -1, "0"},
    {"iYMCLevel", K_INT, C_RW, 0, 6, -1, -1, "3"},
    {"iKBlackLevel", K_INT, C_RW, 0, 6, -1, -1, "3"},
    {"iKBlackMode", K_INT, C_RW, 0, 255, -1, -1, "0"},
    {"iA0Level", K_INT, C_RW, 0, 6, -1, -1, "3"},
    {"iA1Level", K_INT, C_RW, 0, 6, -1, -1, "3"},
    {"iHRTempControl", K_INT, C_RW, 0, 255, -1, -1, "1"},
    {"iBuzzerMode", K_INT, C_RW, 0, 255, -1, -1, "0"},
    {"iPowerSaveMode", K_INT, C_RW, 0, 8, -1, -1, "2"},
    {"iFilmQuantity", K_INT, C_RO, 0, 0, -1, -1, "8"},
    {"iInkQuantity", K_INT, C_RO, 0, 0, -1, -1, "40"},
    {"iCardQuantity", K_INT, C_RO, 0, 0, -1, -1, "0"},
    {"iLCDBackLight", K_INT, C_RW, 0, 7, -1, -1, "5"},
    {"iDisplayCounter", K_INT, C_RW, 0, 4, -1, -1, "0"},
    {"iSecurityLock", K_INT, C_RO, 0, 0, -1, -1, "0"},
    {"iBackCooling", K_INT, C_RW, 0, 1, 255, -1, "0"},
    {"iISOMode", K_INT, C_RW, 0, 255, -1, -1, "0"},
    {"iJISMode", K_INT, C_RW, 0, 255, -1, -1, "0"},
    {"iMGRetry", K_INT, C_RW, 0, 3, -1, -1, "3"},
    {"iLaminateMode", K_INT, C_RW, 0, 255, -1, -1, "0"},
    {"iLamiFilmTypeT", K_INT, C_RW, 0, 255, -1, -1, "0"},
    {"iLamiFilmPosT", K_INT, C_RW, 0, 14, -1, -1, "7"},
    {"iLamiHRTempT", K_INT, C_RW, 0, 18, -1, -1, "8"},
    {"iLamiSpeed", K_INT, C_RW, 0, 18, -1, -1, "4"},
    {"iLamiCassette", K_INT, C_RO, 0, 0, -1, -1, "3"},
    {"iLamiCoolTime", K_INT, C_RW, 0, 6, -1, -1, "2"},
    {"iLamiHRControl", K_INT, C_RW, 0, 255, -1, -1, "1"},
    {"iLamiFilmTypeB", K_INT, C_RW, 0, 255, -1, -1, "0"},
    {"iLamiFilmPosB", K_INT, C_RW, 0, 14, -1, -1, "7"},
    {"iLamiHRTempB", K_INT, C_RW, 0, 18, -1, -1, "8"},
    {"cIPv4Addr", K_IPV4, C_RW, 0, 0, -1, -1, "0.0.0.0"},
    {"cIPv4NetMask", K_IPV4, C_RW, 0, 0, -1, -1, "255.255.255.0"},
    {"cIPv4Gateway", K_IPV4, C_RW, 0, 0, -1, -1, "0.0.0.0"},
    {"iSessionTimeout", K_INT, C_RW, 0, 4, -1, -1, "0"},
    {"iDHCP", K_INT, C_RW, 0, 255, -1, -1, "1"},
    {"iHostIF", K_INT, C_RW, 0, 255, -1, -1, "0"},
    {"cPrinterName", K_NAME, C_RW, 0, 0, -1, -1, NULL},
    {"iIPv6PrefixLen", K_INT, C_RW, 0, 128, -1, -1, "64"},
    {"iIPv6Config", K_INT, C_RW, 0, 255, -1, -1, "0"},
    {"cIPv6Gateway", K_IPV6, C_RW, 0, 0, -1, -1, "::"},
    {"cIPv6Addr0", K_IPV6, C_RW, 0, 0, -1, -1, "::"},
    {"cIPv6Addr1", K_IPV6, C_RO, 0, 0, -1, -1, "::"},
    {"cIPv6Addr2", K_IPV6, C_RO, 0, 0, -1, -1, "::"},
    {"cIPv6Addr3", K_IPV6, C_RO, 0, 0, -1, -1, "::"},
    {"iPrtQuality", K_INT, C_RW, 0, 255, -1, -1, "0"},
    {"iOvercoatModeF", K_INT, C_RW, 0, 5, 10, 255, "0"},
    {"iOvercoatModeB", K_INT, C_RW, 0, 5, 10, 255, "0"},
    {"iCardMatl", K_INT, C_RW, 0, 2, -1, -1, "0"},
    {"iLEjectSpeed", K_INT, C_RW, 7, 9, -1, -1, "8"},
    {"iOftAntenna", K_INT, C_RW, 48, 52, -1, -1, "50"},
    {"iLCDFont", K_INT, C_RW, 0, 255, -1, -1, "0"},
    {"iCleanIcon", K_INT, C_RO, 0, 0, -1, -1, "5"},
    {"cMACAddr", K_MAC, C_RO, 0, 0, -1, -1, NULL},
    {"iIPSecMode", K_INT, C_RW, 0, 1, -1, -1, "0"},
    {"iIPSecType", K_INT, C_RW, 0, 2, -1, -1, "0"},
    {"cClock", K_CLOCK, C_RW, 0, 0, -1, -1, NULL},
};

/* INQUIRY items, mirroring the INQUIRY item list of src/Common.vb in the same order. */
static const ITEMDEF inq_items[INQ_COUNT] = {
    {"sVendorId", K_TEXT, C_RO, 0, 0, -1, -1, "CARDPRT"},
    {"sProductID", K_TEXT, C_RO, 0, 0, -1, -1, "CardPrinter"},
    {"sPrtFirmVer", K_TEXT, C_RO, 0, 0, -1, -1, "1.00"},
    {"sLamiFirmVer", K_TEXT, C_RO, 0, 0, -1, -1, "1.00"},
    {"sPrtCfgVer", K_TEXT, C_RO, 0, 0, -1, -1, "1.00"},
    {"sPrtTblVer", K_TEXT, C_RO, 0, 0, -1, -1, "1.00"},
    {"iOptMG", K_INT, C_RO, 0, 0, -1, -1, "1"},
    {"iOptICContact", K_INT, C_RO, 0, 0, -1, -1, "0"},
    {"iOptICRW", K_INT, C_RO, 0, 0, -1, -1, "0"},
    {"iOptICAntena", K_INT, C_RO, 0, 0, -1, -1, "0"},
    {"iOptTurnOver", K_INT, C_RO, 0, 0, -1, -1, "1"},
    {"iOptBRHeater", K_INT, C_RO, 0, 0, -1, -1, "1"},
    {"iOptSLock", K_INT, C_RO, 0, 0, -1, -1, "1"},
    {"iLaminator", K_INT, C_RO, 0, 0, -1, -1, "0"},
    {"iFirmID1", K_INT, C_RO, 0, 0, -1, -1, "0"},
};

/* Plain int keys of a printer in the state file */
static const char *int_keys[] = {
    "error", "status", "lamierror", "lamistatus", "present", "online", "broadcast",
    "download", "position", "locked"
};
#define INT_KEY_COUNT ((int)(sizeof int_keys / sizeof int_keys[0]))

static int *int_key(PRINTER *p, int i)
{
    int *ptrs[INT_KEY_COUNT] = {
        &p->error, &p->status, &p->lamierror, &p->lamistatus, &p->present, &p->online,
        &p->broadcast, &p->download, &p->position, &p->locked
    };
    return ptrs[i];
}

CORE int get_le32(const unsigned char *b)
{
    return (int)((unsigned)b[0] | (unsigned)b[1] << 8 | (unsigned)b[2] << 16 | (unsigned)b[3] << 24);
}

CORE void put_le32(unsigned char *b, int n)
{
    unsigned u = (unsigned)n;

    b[0] = u & 255;
    b[1] = (u >> 8) & 255;
    b[2] = (u >> 16) & 255;
    b[3] = (u >> 24) & 255;
}

/* Byte length of a kind; -1 for text (up to 31 bytes) */
static int kind_len(int kind)
{
    switch (kind) {
    case K_INT: return 4;
    case K_IPV4: return 4;
    case K_IPV6: return 16;
    case K_NAME: return 11;
    case K_MAC: return 6;
    case K_CLOCK: return 7;
    }
    return -1;
}

static void parse_value(int kind, const char *s, VALUE *v)
{
    unsigned m[6];
    int c[6];
    int n;

    switch (kind) {
    case K_INT:
        put_le32(v->data, (int)strtol(s, NULL, 10));
        break;
    case K_TEXT:
        n = (int)strlen(s);
        v->len = n > 31 ? 31 : n;
        memcpy(v->data, s, v->len);
        break;
    case K_IPV4:
        inet_pton(AF_INET, s, v->data);
        break;
    case K_IPV6:
        inet_pton(AF_INET6, s, v->data);
        break;
    case K_NAME:
        memset(v->data, 0, 11);
        n = (int)strlen(s);
        memcpy(v->data, s, n > 11 ? 11 : n);
        break;
    case K_MAC:
        if (sscanf(s, "%x-%x-%x-%x-%x-%x", &m[0], &m[1], &m[2], &m[3], &m[4], &m[5]) == 6) {
            for (n = 0; n < 6; n++)
                v->data[n] = m[n] & 255;
        }
        break;
    case K_CLOCK:
        if (sscanf(s, "%d-%d-%d %d:%d:%d", &c[0], &c[1], &c[2], &c[3], &c[4], &c[5]) == 6) {
            v->data[0] = c[0] & 255;
            v->data[1] = (c[0] >> 8) & 255;
            for (n = 1; n < 6; n++)
                v->data[n + 1] = c[n] & 255;
        }
        break;
    }
}

static void format_value(int kind, const VALUE *v, char *s)
{
    const unsigned char *d = v->data;

    switch (kind) {
    case K_INT:
        sprintf(s, "%d", get_le32(d));
        break;
    case K_TEXT:
        memcpy(s, d, v->len);
        s[v->len] = 0;
        break;
    case K_IPV4:
        inet_ntop(AF_INET, d, s, 64);
        break;
    case K_IPV6:
        inet_ntop(AF_INET6, d, s, 64);
        break;
    case K_NAME:
        memcpy(s, d, 11);
        s[11] = 0;
        break;
    case K_MAC:
        sprintf(s, "%02X-%02X-%02X-%02X-%02X-%02X", d[0], d[1], d[2], d[3], d[4], d[5]);
        break;
    case K_CLOCK:
        sprintf(s, "%04d-%02d-%02d %02d:%02d:%02d", d[0] | d[1] << 8, d[2], d[3], d[4], d[5], d[6]);
        break;
    }
}

static void prt_default(PRINTER *p, int n, int net)
{
    char s[32];
    int i;

    memset(p, 0, sizeof *p);
    for (i = 0; i < INFO_COUNT; i++) {
        p->info[i].len = kind_len(info_items[i].kind);
        if (info_items[i].def)
            parse_value(info_items[i].kind, info_items[i].def, &p->info[i]);
    }
    for (i = 0; i < INQ_COUNT; i++) {
        p->inq[i].len = kind_len(inq_items[i].kind);
        parse_value(inq_items[i].kind, inq_items[i].def, &p->inq[i]);
    }
    sprintf(s, net ? "NETPRT%d" : "PRINTER%d", n + 1);
    parse_value(K_NAME, s, &p->info[I_PRINTERNAME]);
    sprintf(s, "02-00-00-00-00-%02X", (n + 1 + (net ? 0x80 : 0)) & 255);
    parse_value(K_MAC, s, &p->info[I_MACADDR]);
    p->present = 1;
    p->online = 1;
    p->broadcast = 1;
}

static void hex_decode(const char *s, unsigned char *out, int *len)
{
    unsigned b;

    *len = 0;
    while (*len < IPSEC_MAX && s[0] && s[1] && sscanf(s, "%2x", &b) == 1) {
        out[(*len)++] = b & 255;
        s += 2;
    }
}

static void prt_set(PRINTER *p, const char *k, const char *v)
{
    int i, n;

    for (i = 0; i < INFO_COUNT; i++)
        if (!strcmp(k, info_items[i].name)) {
            parse_value(info_items[i].kind, v, &p->info[i]);
            return;
        }
    for (i = 0; i < INQ_COUNT; i++)
        if (!strcmp(k, inq_items[i].name)) {
            parse_value(inq_items[i].kind, v, &p->inq[i]);
            return;
        }
    for (i = 0; i < INT_KEY_COUNT; i++)
        if (!strcmp(k, int_keys[i])) {
            *int_key(p, i) = (int)strtol(v, NULL, 10);
            return;
        }
    if (!strcmp(k, "busy_until")) {
        p->busy_until = strtoll(v, NULL, 10);
    } else if (!strcmp(k, "jobs")) {
        snprintf(p->jobs, sizeof p->jobs, "%s", v);
    } else if (!strcmp(k, "key")) {
        n = (int)strlen(v);
        p->keylen = n > 8 ? 8 : n;
        memcpy(p->key, v, p->keylen);
    } else if (!strncmp(k, "ipsec", 5)) {
        n = atoi(k + 5) - IPSEC_FIRST;
        if (n >= 0 && n < IPSEC_COUNT)
            hex_decode(v, p->ipsec[n], &p->ipseclen[n]);
    }
}

static int clamp_count(const char *v)
{
    int n = atoi(v);

    return n < 0 ? 0 : n > MAX_PRINTER ? MAX_PRINTER : n;
}

CORE void state_load(void)
{
    static char line[2 * IPSEC_MAX + 64];
    FILE *f;
    char *eq, *dot;
    int i, n;

    g_state.usbcount = 1;
    g_state.netcount = 0;
    for (i = 0; i < MAX_PRINTER; i++) {
        prt_default(&g_state.usb[i], i, 0);
        prt_default(&g_state.net[i], i, 1);
    }
    f = fopen(STATE_FILE, "r");
    if (f) {
        while (fgets(line, sizeof line, f)) {
            line[strcspn(line, "\r\n")] = 0;
            eq = strchr(line, '=');
            if (!eq)
                continue;
            *eq = 0;
            if (!strcmp(line, "usb.count")) {
                g_state.usbcount = clamp_count(eq + 1);
            } else if (!strcmp(line, "net.count")) {
                g_state.netcount = clamp_count(eq + 1);
            } else if (!strncmp(line, "usb", 3) || !strncmp(line, "net", 3)) {
                n = atoi(line + 3);
                dot = strchr(line, '.');
                if (dot && n >= 0 && n < MAX_PRINTER)
                    prt_set(line[0] == 'u' ? &g_state.usb[n] : &g_state.net[n], dot + 1, eq + 1);
            }
        }
        fclose(f);
    }
    /* The lock state is kept by key "locked"; item iSecurityLock reports it. */
    for (i = 0; i < MAX_PRINTER; i++) {
        put_le32(g_state.usb[i].info[I_SECURITYLOCK].data, g_state.usb[i].locked);
        put_le32(g_state.net[i].info[I_SECURITYLOCK].data, g_state.net[i].locked);
    }
}

static void prt_save(FILE *f, const char *prefix, PRINTER *p, int net)
{
    char s[64];
    int i, j;

    for (i = 0; i < INFO_COUNT; i++) {
        format_value(info_items[i].kind, &p->info[i], s);
        fprintf(f, "%s%s=%s\n", prefix, info_items[i].name, s);
    }
    for (i = 0; i < INQ_COUNT; i++) {
        format_value(inq_items[i].kind, &p->inq[i], s);
        fprintf(f, "%s%s=%s\n", prefix, inq_items[i].name, s);
    }
    for (i = 0; i < INT_KEY_COUNT; i++) {
        if (net ? !strcmp(int_keys[i], "present") :
                  (!strcmp(int_keys[i], "online") || !strcmp(int_keys[i], "broadcast")))
            continue;
        fprintf(f, "%s%s=%d\n", prefix, int_keys[i], *int_key(p, i));
    }
    fprintf(f, "%sbusy_until=%lld\n", prefix, p->busy_until);
    fprintf(f, "%sjobs=%s\n", prefix, p->jobs);
    fprintf(f, "%skey=%.*s\n", prefix, p->keylen, (const char *)p->key);
    for (i = 0; i < IPSEC_COUNT; i++) {
        fprintf(f, "%sipsec%d=", prefix, IPSEC_FIRST + i);
        for (j = 0; j < p->ipseclen[i]; j++)
            fprintf(f, "%02X", p->ipsec[i][j]);
        fputc('\n', f);
    }
}

CORE void state_save(void)
{
    char prefix[16];
    FILE *f;
    int i;

    f = fopen(STATE_FILE, "w");
    if (!f)
        return;
    fprintf(f, "usb.count=%d\nnet.count=%d\n", g_state.usbcount, g_state.netcount);
    for (i = 0; i < g_state.usbcount; i++) {
        sprintf(prefix, "usb%d.", i);
        prt_save(f, prefix, &g_state.usb[i], 0);
    }
    for (i = 0; i < g_state.netcount; i++) {
        sprintf(prefix, "net%d.", i);
        prt_save(f, prefix, &g_state.net[i], 1);
    }
    fclose(f);
}

CORE int prt_printing(const PRINTER *p)
{
    return (long long)time(NULL) < p->busy_until || p->status == 61;
}

CORE void prt_status(const PRINTER *p, int st[4])
{
    st[0] = p->error;
    st[1] = (long long)time(NULL) < p->busy_until ? 61 : p->status;
    st[2] = p->lamierror;
    st[3] = p->lamistatus;
}

static int tlv_put(unsigned char *buf, int pos, int id, const VALUE *v)
{
    buf[pos] = id;
    buf[pos + 1] = v->len;
    memcpy(buf + pos + 2, v->data, v->len);
    return pos + 2 + v->len;
}

/* INFO TLV of the counters and/or the other items (never cClock); returns its length */
CORE int prt_info_tlv(const PRINTER *p, unsigned char *buf, int counters, int others)
{
    int i, pos = 0;

    for (i = 0; i < INFO_COUNT; i++) {
        if (i == I_CLOCK || !(info_items[i].cls == C_COUNTER ? counters : others))
            continue;
        pos = tlv_put(buf, pos, i, &p->info[i]);
    }
    buf[pos++] = 0xFF;
    return pos;
}

CORE int prt_inquiry_tlv(const PRINTER *p, unsigned char *buf)
{
    int i, pos = 0;

    for (i = 0; i < INQ_COUNT; i++)
        pos = tlv_put(buf, pos, i, &p->inq[i]);
    buf[pos++] = 0xFF;
    return pos;
}

static int int_allowed(const ITEMDEF *d, int n)
{
    return (n >= d->lo && n <= d->hi) || n == d->alt1 || n == d->alt2;
}

/* IPSec on (mode 1) needs its type's key: type 1 the preshared key (128), type 2 the
   public/private key and password */
static int ipsec_ready(const PRINTER *p, const VALUE *v)
{
    int type = get_le32(v[I_IPSECTYPE].data);

    if (!get_le32(v[I_IPSECMODE].data))
        return 1;
    if (type == 1)
        return p->ipseclen[0] > 0;
    if (type == 2)
        return p->ipseclen[1] > 0 && p->ipseclen[2] > 0 && p->ipseclen[3] > 0;
    return 0;
}

/* Write an INFO TLV (ModeSelect, setting value): all or nothing */
CORE int prt_write_items(PRINTER *p, const unsigned char *buf)
{
    VALUE v[INFO_COUNT];
    int pos, id, len, n;

    if (prt_printing(p))
        return RC_BUSY;
    if (p->locked)
        return RC_NO_AUTH;
    memcpy(v, p->info, sizeof v);
    for (pos = 0; pos + 2 <= BUF_MAX && buf[pos] != 0xFF; pos += 2 + len) {
        id = buf[pos];
        len = buf[pos + 1];
        if (pos + 2 + len > BUF_MAX)
            return RC_CMD_INCORRECT;
        /* the free counter can only be cleared (its range is 0 to 0) */
        if (id >= INFO_COUNT || (info_items[id].cls != C_RW && id != I_FREECOUNT))
            continue;
        n = kind_len(info_items[id].kind);
        if (n < 0 ? len > 31 : len != n)
            return RC_CMD_INCORRECT;
        if (info_items[id].kind == K_INT) {
            n = get_le32(buf + pos + 2);
            if (!int_allowed(&info_items[id], n))
                return RC_CMD_INCORRECT;
        }
        memcpy(v[id].data, buf + pos + 2, len);
        v[id].len = len;
    }
    if (!ipsec_ready(p, v))
        return RC_CMD_INCORRECT;
    memcpy(p->info, v, sizeof v);
    return RC_OK;
}

/* UTF-8 text to at most max UTF-16 code units, little endian, zero padded */
static void utf16_put(const char *s, int slen, unsigned char *out, int max)
{
    const unsigned char *u = (const unsigned char *)s;
    unsigned c;
    int i = 0, k = 0, extra;

    memset(out, 0, 2 * max);
    while (i < slen && k < max) {
        c = u[i++];
        extra = c >= 0xF0 ? 3 : c >= 0xE0 ? 2 : c >= 0xC0 ? 1 : 0;
        if (extra)
            c &= 0x3F >> extra;
        while (extra-- > 0 && i < slen)
            c = c << 6 | (u[i++] & 0x3F);
        if (c >= 0x10000) {
            if (k + 2 > max)
                break;
            c -= 0x10000;
            out[2 * k] = (0xD800 | c >> 10) & 255;
            out[2 * k + 1] = (0xD800 | c >> 10) >> 8;
            k++;
            c = 0xDC00 | (c & 0x3FF);
        }
        out[2 * k] = c & 255;
        out[2 * k + 1] = (c >> 8) & 255;
        k++;
    }
}

/* Jobs as 321 Int16: count, then 5 x (32 owner + 32 document code units) */
CORE void prt_jobs(const PRINTER *p, unsigned char *out)
{
    const char *s = p->jobs, *end, *slash;
    int n = 0, len;

    memset(out, 0, JOBS_BYTES);
    while (*s && n < JOB_MAX) {
        end = strchr(s, ';');
        len = end ? (int)(end - s) : (int)strlen(s);
        if (len > 0) {
            slash = memchr(s, '/', len);
            if (!slash)
                slash = s + len;
            utf16_put(s, (int)(slash - s), out + 2 + n * 128, 32);
            if (slash < s + len)
                utf16_put(slash + 1, (int)(s + len - slash - 1), out + 2 + n * 128 + 64, 32);
            n++;
        }
        s += len + (end ? 1 : 0);
    }
    out[0] = n;
    out[1] = 0;
}

/*
 * Security lock commands, as the Security Lock tab names them: &H23 lock (no password),
 * &H22 unlock, &H20 new password, &H21 delete the password (both with the password).
 */
CORE int prt_security(PRINTER *p, int cmd, const unsigned char *pwd, int len)
{
    int n = len < 0 ? 0 : len > 8 ? 8 : len;
    int same = p->keylen == n && memcmp(p->key, pwd, n) == 0;

    if (cmd == 0x20) {
        if (p->keylen != 0)
            return RC_KEY_SET;
        if (n == 0)
            return RC_CMD_INCORRECT;
        memcpy(p->key, pwd, n);
        p->keylen = n;
        return RC_OK;
    }
    if (cmd < 0x21 || cmd > 0x23)
        return RC_CMD_INCORRECT;
    if (p->keylen == 0)
        return RC_KEY_NONE;
    if (cmd != 0x23 && !same)
        return RC_KEY_MISMATCH;
    if (cmd == 0x21)
        p->keylen = 0;
    p->locked = cmd == 0x23;
    put_le32(p->info[I_SECURITYLOCK].data, p->locked);
    return RC_OK;
}
