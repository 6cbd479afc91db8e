/*
 * pdr46cx2.c - stand-in for the printer's network driver DLL PDR46CX2.dll. This is not the
 * real driver and sends no network traffic: the network printers are simulated from the
 * state file printers.txt through the shared core in printer.c. Only the P_*, U_* and Px_*
 * calls the program uses.
 */
#include <string.h>
#include "printer.h"

#define MAX_CONN     64
#define MAX_LIST     16
#define NETINFO_SIZE 104
#define LIST_SIZE    (8 + 10 * NETINFO_SIZE)
#define RC_NO_REPLY  (-5)
#define RC_HANDLE    (-2)
#define ERR_HANDLE   9

/* Reply types */
enum { T_SETTING = 1, T_PROPERTY = 2, T_STATUS = 3, T_QUEUE = 4, T_VALUE = 5 };

typedef struct {
    int handle;
    int v6;
    unsigned char ip[16];
    int pending, seq, type, result, len;
    unsigned char data[BUF_MAX];
} CONN;

typedef struct {
    int handle;
    unsigned char data[LIST_SIZE];
} LIST;

/* Handles count up; handle h lives in slot (h - 1) % size, replacing the oldest there. */
static CONN conns[MAX_CONN];
static int last_conn;
static LIST lists[MAX_LIST];
static int last_list;

/* The online printer answering at ip (4 or 16 bytes), never at an all-zero address */
static PRINTER *net_find(int v6, const unsigned char *ip)
{
    static const unsigned char zero[16];
    int n = v6 ? 16 : 4, i;
    PRINTER *p;

    if (!memcmp(ip, zero, n))
        return NULL;
    for (i = 0; i < g_state.netcount; i++) {
        p = &g_state.net[i];
        if (p->online && !memcmp(p->info[v6 ? I_IPV6ADDR0 : I_IPV4ADDR].data, ip, n))
            return p;
    }
    return NULL;
}

static void net_info(const PRINTER *p, int v6, const unsigned char *ip, unsigned char *out)
{
    const VALUE *model = &p->inq[Q_PRODUCTID];

    memset(out, 0, NETINFO_SIZE);
    out[0] = 1;
    memcpy(out + 14, p->info[I_PRINTERNAME].data, 10);
    memcpy(out + 24, ip, v6 ? 16 : 4);
    memcpy(out + 40, model->data, model->len < 16 ? model->len : 16);
    memcpy(out + 56, p->info[I_IPV6ADDR1].data, 16);
    memcpy(out + 72, p->info[I_IPV6ADDR1 + 1].data, 16);
    memcpy(out + 88, p->info[I_IPV6ADDR1 + 2].data, 16);
}

/* Checks the handle and clears *err; NULL (with *err 9) for an unknown handle */
static CONN *conn(int h, int *err)
{
    CONN *c = h > 0 ? &conns[(h - 1) % MAX_CONN] : NULL;

    *err = 0;
    if (!c || c->handle != h) {
        *err = ERR_HANDLE;
        return NULL;
    }
    return c;
}

static LIST *list(int h)
{
    LIST *l = h > 0 ? &lists[(h - 1) % MAX_LIST] : NULL;

    return l && l->handle == h ? l : NULL;
}

/* Loads the state and drops any reply still waiting; the printer the connection reaches */
static PRINTER *request(CONN *c)
{
    state_load();
    c->pending = 0;
    return net_find(c->v6, c->ip);
}

static void reply(CONN *c, int seq, int type, int result, int len)
{
    c->pending = 1;
    c->seq = seq;
    c->type = type;
    c->result = result;
    c->len = len;
}

int U_OpenPrinterList(int *plist)
{
    LIST *l = &lists[last_list % MAX_LIST];

    memset(l, 0, sizeof *l);
    l->handle = ++last_list;
    *plist = l->handle;
    return 0;
}

int P_RefreshPrinterList(int bIPv6, int *plist, int *err, int timer)
{
    LIST *l = list(*plist);
    PRINTER *p;
    const unsigned char *ip;
    int i, n = 0;

    *err = 0;
    if (!l) {
        *err = ERR_HANDLE;
        return RC_HANDLE;
    }
    state_load();
    memset(l->data, 0, LIST_SIZE);
    for (i = 0; i < g_state.netcount && n < 10; i++) {
        p = &g_state.net[i];
        ip = p->info[bIPv6 ? I_IPV6ADDR0 : I_IPV4ADDR].data;
        if (p->broadcast && net_find(bIPv6, ip) == p)
            net_info(p, bIPv6, ip, l->data + 8 + n++ * NETINFO_SIZE);
    }
    put_le32(l->data, 10 - n);
    put_le32(l->data + 4, n);
    return 0;
}

int U_GetPrinterListSize(int *plist, int *len)
{
    *len = LIST_SIZE;
    return 0;
}

int U_GetPrinterListData(int *plist, unsigned char *out, int len)
{
    LIST *l = list(*plist);

    if (!l)
        return RC_HANDLE;
    memcpy(out, l->data, len < LIST_SIZE ? len : LIST_SIZE);
    return 0;
}

int U_FreePrinterList(int *plist)
{
    LIST *l = list(*plist);

    if (l)
        l->handle = 0;
    *plist = 0;
    return 0;
}

int P_Connect(int *hccb, int commtype, int *err, int bIPv6, unsigned char *ip,
              unsigned char *info, int timer)
{
    PRINTER *p;
    CONN *c;

    *err = 0;
    state_load();
    p = net_find(bIPv6, ip);
    if (!p)
        return RC_NET_NOTFOUND;
    c = &conns[last_conn % MAX_CONN];
    memset(c, 0, sizeof *c);
    c->handle = ++last_conn;
    c->v6 = bIPv6 != 0;
    memcpy(c->ip, ip, c->v6 ? 16 : 4);
    net_info(p, c->v6, ip, info);
    *hccb = c->handle;
    return 0;
}

int P_Close(int hccb, int *err)
{
    CONN *c = conn(hccb, err);

    if (!c)
        return RC_HANDLE;
    c->handle = 0;
    return 0;
}

int U_Set1stPrinterInfo(int id, unsigned char *req)
{
    req[0] = 1;
    req[1] = id;
    return 0;
}

int U_SetNextPrinterInfo(int id, unsigned char *req)
{
    req[req[0] + 1] = id;
    req[0]++;
    return 0;
}

int P_FlushSettingReq(int hccb, int *err, int *seq, unsigned char *req, int source, int ignore)
{
    CONN *c = conn(hccb, err);
    PRINTER *p;

    if (!c)
        return RC_HANDLE;
    p = request(c);
    if (p)
        reply(c, *seq, T_SETTING, 0, prt_info_tlv(p, c->data, 1, 1));
    return 0;
}

int P_FlushPropertyReq(int hccb, int *err, int *seq, unsigned char *req, int ignore)
{
    CONN *c = conn(hccb, err);
    PRINTER *p;

    if (!c)
        return RC_HANDLE;
    p = request(c);
    if (p)
        reply(c, *seq, T_PROPERTY, 0, prt_inquiry_tlv(p, c->data));
    return 0;
}

int P_FlushStatusReq(int hccb, int *err, int *seq, unsigned char *req, int ignore)
{
    CONN *c = conn(hccb, err);
    PRINTER *p;
    int st[4], i;

    if (!c)
        return RC_HANDLE;
    p = request(c);
    if (p) {
        prt_status(p, st);
        for (i = 0; i < 4; i++)
            put_le32(c->data + 4 * i, st[i]);
        reply(c, *seq, T_STATUS, 0, 16);
    }
    return 0;
}

int P_QueryQueueStatus(int hccb, int *err, int *seq)
{
    CONN *c = conn(hccb, err);
    PRINTER *p;

    if (!c)
        return RC_HANDLE;
    p = request(c);
    if (p) {
        prt_jobs(p, c->data);
        reply(c, *seq, T_QUEUE, 0, JOBS_BYTES);
    }
    return 0;
}

int U_Set1stSettingValue(int id, int len, unsigned char *data, unsigned char *buf)
{
    buf[0] = id;
    buf[1] = len;
    memcpy(buf + 2, data, len);
    buf[2 + len] = 0xFF;
    return 0;
}

int U_SetNextSettingValue(int id, int len, unsigned char *data, unsigned char *buf)
{
    int pos = 0;

    while (pos + 2 <= BUF_MAX && buf[pos] != 0xFF)
        pos += 2 + buf[pos + 1];
    if (pos + 3 + len > BUF_MAX)
        return RC_CMD_INCORRECT;
    return U_Set1stSettingValue(id, len, data, buf + pos);
}

int P_FlushSettingValue(int hccb, int *err, int *seq, unsigned char *buf, int ignore, int noreply)
{
    CONN *c = conn(hccb, err);
    PRINTER *p;
    int r;

    if (!c)
        return RC_HANDLE;
    p = request(c);
    if (!p)
        return 0;
    r = prt_write_items(p, buf);
    if (r == RC_OK)
        state_save();
    if (!noreply)
        reply(c, *seq, T_VALUE, r, 0);
    return 0;
}

int P_CheckReply(int hccb, int *err, int *seq, int *type, unsigned char *data, int *len, int timer)
{
    CONN *c = conn(hccb, err);
    int r;

    if (!c)
        return RC_HANDLE;
    state_load();
    if (!c->pending)
        return RC_NO_REPLY;
    c->pending = 0;
    if (!net_find(c->v6, c->ip))
        return RC_NO_REPLY;
    *seq = c->seq;
    *type = c->type;
    r = c->result;
    if (r <= -0x1000000 && r >= -0x1FFFFFF) {
        *err = -r - 0x1000000;
        return -1;
    }
    if (r != 0)
        return r;
    if (*len > c->len)
        *len = c->len;
    memcpy(data, c->data, *len);
    return 0;
}

int Px_SecurityLock(int bIPv6, unsigned char *ip, int cmd, unsigned char *pwd, int len)
{
    PRINTER *p;
    int r;

    state_load();
    p = net_find(bIPv6, ip);
    if (!p)
        return RC_NET_NOTFOUND;
    r = prt_security(p, cmd, pwd, len);
    if (r == RC_OK)
        state_save();
    return r;
}
