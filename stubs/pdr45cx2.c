/*
 * pdr45cx2.c - stand-in for the printer's USB driver DLL PDR45CX2.dll. This is not the real
 * driver: it simulates the USB printers (slot 0..9, SCSI 0) from the state file printers.txt
 * through the shared core in printer.c. Only the CXCMD_* calls the program uses.
 */
#include <stdio.h>
#include <string.h>
#include <strings.h>
#include <ctype.h>
#include <time.h>
#include "printer.h"

/* Loads the state and returns the printer at slot/SCSI, or NULL when it is absent */
static PRINTER *usb(int slot, int scsi)
{
    state_load();
    if (slot < 0 || slot >= g_state.usbcount || scsi != 0 || !g_state.usb[slot].present)
        return NULL;
    return &g_state.usb[slot];
}

static int scan_from(int first, int *slot, int *scsi)
{
    int i;

    state_load();
    for (i = first < 0 ? 0 : first; i < g_state.usbcount; i++)
        if (g_state.usb[i].present) {
            *slot = i;
            *scsi = 0;
            return RC_OK;
        }
    return RC_USB_NOTFOUND;
}

int CXCMD_ScanPrinter(int *slot, int *scsi)
{
    return scan_from(0, slot, scsi);
}

int CXCMD_ScanPrinterNext(int *slot, int *scsi)
{
    return scan_from(*slot + 1, slot, scsi);
}

int CXCMD_StandardInquiry(int slot, int scsi, unsigned char *buf)
{
    PRINTER *p = usb(slot, scsi);

    if (!p)
        return RC_USB_NOTFOUND;
    prt_inquiry_tlv(p, buf);
    return RC_OK;
}

int CXCMD_ModeSense(int slot, int scsi, int pc, int page, unsigned char *buf)
{
    PRINTER *p = usb(slot, scsi);

    if (!p)
        return RC_USB_NOTFOUND;
    prt_info_tlv(p, buf, 0, 1);
    return RC_OK;
}

int CXCMD_LogSense(int slot, int scsi, int page, unsigned char *buf)
{
    PRINTER *p = usb(slot, scsi);

    if (!p)
        return RC_USB_NOTFOUND;
    prt_info_tlv(p, buf, 1, 0);
    return RC_OK;
}

int CXCMD_ModeSelect(int slot, int scsi, int sp, int page, unsigned char *buf)
{
    PRINTER *p = usb(slot, scsi);
    int r;

    if (!p)
        return RC_USB_NOTFOUND;
    r = prt_write_items(p, buf);
    if (r == RC_OK)
        state_save();
    return r;
}

int CXCMD_LogSelect(int slot, int scsi, int mode)
{
    PRINTER *p = usb(slot, scsi);

    if (!p)
        return RC_USB_NOTFOUND;
    put_le32(p->info[I_FREECOUNT].data, 0);
    state_save();
    return RC_OK;
}

int CXCMD_GetPrinterStatus(int slot, int scsi, int *perr, int *pstat, int *lerr, int *lstat)
{
    PRINTER *p = usb(slot, scsi);
    int st[4];

    if (!p)
        return RC_USB_NOTFOUND;
    prt_status(p, st);
    *perr = st[0];
    *pstat = st[1];
    *lerr = st[2];
    *lstat = st[3];
    return RC_OK;
}

int CXCMD_ReadBuffer(int slot, int scsi, int mode, int id, unsigned char *buf, int off, int len)
{
    PRINTER *p = usb(slot, scsi);
    unsigned char jobs[JOBS_BYTES];

    if (!p)
        return RC_USB_NOTFOUND;
    if (id != 0x10)
        return RC_CMD_INCORRECT;
    prt_jobs(p, jobs);
    memcpy(buf + off, jobs, len < JOBS_BYTES ? len : JOBS_BYTES);
    return RC_OK;
}

int CXCMD_WriteBuffer(int slot, int scsi, int mode, int id, unsigned char *buf, int off, int len)
{
    PRINTER *p = usb(slot, scsi);
    int n = id - IPSEC_FIRST;

    if (!p)
        return RC_USB_NOTFOUND;
    if (n < 0 || n >= IPSEC_COUNT)
        return RC_CMD_INCORRECT;
    if (len < 0 || len > IPSEC_MAX)
        return RC_DATA_BAD;
    memcpy(p->ipsec[n], buf + off, len);
    p->ipseclen[n] = len;
    state_save();
    return RC_OK;
}

int CXCMD_ReadPosition(int slot, int scsi, unsigned char *buf)
{
    PRINTER *p = usb(slot, scsi);

    if (!p)
        return RC_USB_NOTFOUND;
    buf[0] = p->position & 255;
    return RC_OK;
}

int CXCMD_TestUnitReady(int slot, int scsi)
{
    PRINTER *p = usb(slot, scsi);

    if (!p)
        return RC_USB_NOTFOUND;
    if (p->download)
        return RC_DOWNLOAD_MODE;
    if (p->error)
        return p->error;
    return prt_printing(p) ? 1 : RC_OK;
}

static void count_add(PRINTER *p, int id, int n)
{
    int v = get_le32(p->info[id].data) + n;

    put_le32(p->info[id].data, v < 0 ? 0 : v);
}

int CXCMD_SendDiagnostic(int slot, int scsi, int mode, int pattern, int count)
{
    static const int patterns[] = {7, 23, 9, 10, 11, 32, 33, 44};
    PRINTER *p = usb(slot, scsi);
    int i;

    if (!p)
        return RC_USB_NOTFOUND;
    if (mode == 16 || mode == 22) {
        p->download = mode == 16;
        state_save();
        return RC_OK;
    }
    if (mode != 1)
        return RC_CMD_INCORRECT;
    for (i = 0; i < 8 && patterns[i] != pattern; i++)
        ;
    if (i == 8)
        return RC_CMD_INCORRECT;
    if (p->error)
        return p->error;
    if (prt_printing(p))
        return 1;
    count_add(p, I_TOTALCOUNT, 1);
    count_add(p, I_FREECOUNT, 1);
    count_add(p, I_HEADCOUNT, 1);
    count_add(p, I_CLEANCOUNT, 1);
    count_add(p, I_INKQUANTITY, -1);
    p->busy_until = (long long)time(NULL) + 3;
    state_save();
    return RC_OK;
}

int CXCMD_UpdateFirmware(int slot, int scsi, const char *file, int dataid)
{
    static const char *exts[] = {".prf", ".cfg", ".tbl", ".lmf"};
    static const int items[] = {Q_PRTFIRMVER, Q_PRTCFGVER, Q_PRTTBLVER, Q_LAMIFIRMVER};
    PRINTER *p = usb(slot, scsi);
    char line[256], *s;
    const char *ext;
    FILE *f;
    int i, n;

    if (!p)
        return RC_USB_NOTFOUND;
    if (!p->download)
        return RC_NOT_DOWNLOAD;
    if (prt_printing(p))
        return 1;
    f = fopen(file, "r");
    if (!f)
        return RC_FILE_READ;
    if (!fgets(line, sizeof line, f))
        line[0] = 0;
    fclose(f);
    for (s = line; isspace((unsigned char)*s); s++)
        ;
    n = (int)strlen(s);
    while (n > 0 && isspace((unsigned char)s[n - 1]))
        s[--n] = 0;
    ext = strrchr(file, '.');
    for (i = 0; i < 4 && !(ext && !strcasecmp(ext, exts[i])); i++)
        ;
    if (n == 0 || n > 15 || i == 4)
        return RC_DATA_BAD;
    memcpy(p->inq[items[i]].data, s, n);
    p->inq[items[i]].len = n;
    state_save();
    return RC_OK;
}

int CXCMD_RezeroUnit(int slot, int scsi, int action)
{
    PRINTER *p = usb(slot, scsi);

    if (!p)
        return RC_USB_NOTFOUND;
    p->download = 0;
    p->busy_until = 0;
    if (p->status == 61)
        p->status = 0;
    state_save();
    return RC_OK;
}

int CXCMD_SecurityLock(int slot, int scsi, int cmd, unsigned char *pwd, int len)
{
    PRINTER *p = usb(slot, scsi);
    int r;

    if (!p)
        return RC_USB_NOTFOUND;
    r = prt_security(p, cmd, pwd, len);
    if (r == RC_OK)
        state_save();
    return r;
}
