/*
 * printer.h - stand-in for the card printer's driver DLLs (PDR45CX2.dll, PDR46CX2.dll).
 * This is not the real driver: it simulates the printers from the state file printers.txt
 * in the working folder. Shared simulation core used by pdr45cx2.c (USB) and pdr46cx2.c
 * (network). The item tables in printer.c mirror the item lists of src/Common.vb.
 */
#ifndef PRINTER_H
#define PRINTER_H

/* The core is compiled into both libraries; keep it out of their export tables. */
#define CORE __attribute__((visibility("hidden")))

/* Result codes (negative codes of src/CXError.vb's table) */
#define RC_OK            0
#define RC_USB_NOTFOUND  (-33554436)
#define RC_BUSY          (-33554434)
#define RC_CMD_INCORRECT (-17111552)
#define RC_NO_AUTH       (-16973312)
#define RC_NOT_DOWNLOAD  (-16965120)
#define RC_DOWNLOAD_MODE (-16964864)
#define RC_FILE_READ     (-150994948)
#define RC_DATA_BAD      (-17169152)
#define RC_NET_NOTFOUND  (-150994946)
#define RC_KEY_SET       (-17113344)
#define RC_KEY_MISMATCH  (-17113600)
#define RC_KEY_NONE      (-17113856)

#define MAX_PRINTER  10
#define BUF_MAX      4096
#define IPSEC_FIRST  128
#define IPSEC_COUNT  5
#define IPSEC_MAX    16384
#define JOB_MAX      5
#define JOBS_BYTES   642
#define JOBS_TEXT    1024

/* Item kinds */
enum { K_INT, K_TEXT, K_IPV4, K_IPV6, K_NAME, K_MAC, K_CLOCK };
/* Item classes */
enum { C_RW, C_RO, C_COUNTER };

typedef struct {
    const char *name;
    int kind;
    int cls;
    int lo, hi, alt1, alt2;     /* int range, and up to two other allowed values (-1 none) */
    const char *def;            /* default as state file text */
} ITEMDEF;

typedef struct {
    unsigned char data[32];
    int len;
} VALUE;

/* INFO item IDs used by the core */
enum {
    I_TOTALCOUNT = 7, I_FREECOUNT = 8, I_HEADCOUNT = 9, I_CLEANCOUNT = 10,
    I_INKQUANTITY = 35, I_SECURITYLOCK = 39, I_IPV4ADDR = 55, I_PRINTERNAME = 61,
    I_IPV6ADDR0 = 65, I_IPV6ADDR1 = 66, I_MACADDR = 77, I_IPSECMODE = 78, I_IPSECTYPE = 79,
    I_CLOCK = 80,
    INFO_COUNT = 81
};
/* INQUIRY item IDs used by the core */
enum {
    Q_PRODUCTID = 1, Q_PRTFIRMVER = 2, Q_LAMIFIRMVER = 3, Q_PRTCFGVER = 4, Q_PRTTBLVER = 5,
    INQ_COUNT = 15
};

typedef struct {
    VALUE info[INFO_COUNT];
    VALUE inq[INQ_COUNT];
    int error, status, lamierror, lamistatus;
    int present, online, broadcast, download;
    long long busy_until;
    int position;
    char jobs[JOBS_TEXT];
    unsigned char key[8];
    int keylen;
    int locked;
    unsigned char ipsec[IPSEC_COUNT][IPSEC_MAX];
    int ipseclen[IPSEC_COUNT];
} PRINTER;

typedef struct {
    int usbcount, netcount;
    PRINTER usb[MAX_PRINTER];
    PRINTER net[MAX_PRINTER];
} STATE;

extern CORE STATE g_state;

CORE void state_load(void);
CORE void state_save(void);

CORE int get_le32(const unsigned char *b);
CORE void put_le32(unsigned char *b, int n);
CORE int prt_printing(const PRINTER *p);
CORE void prt_status(const PRINTER *p, int st[4]);
CORE int prt_info_tlv(const PRINTER *p, unsigned char *buf, int counters, int others);
CORE int prt_inquiry_tlv(const PRINTER *p, unsigned char *buf);
CORE int prt_write_items(PRINTER *p, const unsigned char *buf);
CORE void prt_jobs(const PRINTER *p, unsigned char *out);
CORE int prt_security(PRINTER *p, int cmd, const unsigned char *pwd, int len);

#endif
