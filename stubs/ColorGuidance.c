/*
 * ColorGuidance.c - stand-in for the printer maker's colour guidance DLL (ColorGuidance.dll),
 * written from its callers in src/ColorGuid.vb and src/Common.vb. Build as a native library
 * named ColorGuidance.dll beside the exe:
 *   gcc -shared -fPIC -O2 -Wall -o OUT/ColorGuidance.dll ColorGuidance.c
 *
 * Rule of this stand-in (its own, not the real DLL's):
 *   Inputs: card 0 PVC, 1 PET-G, 2 HR-PET-G; retransfer temperature 0..4 and front/back speed
 *   0..5; card fix temperature 0..5 and speed 0..4. As the grids lay them out, a higher
 *   temperature index is hotter, a higher retransfer speed index slower and a higher card fix
 *   speed index faster.
 *   The guidance ID packs the six inputs:
 *     ID = ((((card*5 + rfTemp)*6 + rfFront)*6 + rfBack)*6 + cfTemp)*5 + cfSpeed, 0..16199.
 *   Each colour depends only on the card and its own temperature/speed pair, through a heat
 *   figure that grows with temperature and falls with speed:
 *     retransfer (front with rfFront, back with rfBack):  h = 5*temp + 4*speed - 20  (-20..20)
 *     card fix:                                           h = 4*temp - 5*speed       (-20..20)
 *   Each card material wants its own heat c:
 *                  retransfer c   card fix c
 *     PVC               -4            -8
 *     PET-G              4             2
 *     HR-PET-G          12            12
 *   With d = h - c: |d| <= 1 is recommended (cyan), |d| <= 4 standard (lime), |d| > 9
 *   prohibited (red); in between, too much heat bends the card (yellow), and too little heat
 *   gives retransfer defects (light blue) on the Retransfer grid and leaves the card bent
 *   (yellow) on the Card Fix grid: the legend of the Retransfer tab. Colours are OLE colours,
 *   0x00BBGGRR.
 */

#define N_CARD    3
#define N_RFTEMP  5
#define N_RFSPEED 6
#define N_CFTEMP  6
#define N_CFSPEED 5
#define N_ID (N_CARD * N_RFTEMP * N_RFSPEED * N_RFSPEED * N_CFTEMP * N_CFSPEED)

#define COLOR_RECOMMENDED 0x00FFFF00
#define COLOR_STANDARD    0x0000FF00
#define COLOR_BENDS       0x0000FFFF
#define COLOR_DEFECTS     0x00FF8080
#define COLOR_PROHIBITED  0x000000FF

static const int rfCenter[N_CARD] = { -4, 4, 12 };
static const int cfCenter[N_CARD] = { -8, 2, 12 };

static int in_range(int v, int n)
{
    return v >= 0 && v < n;
}

static int heat_color(int h, int c, int cold)
{
    int d = h - c;

    if (d >= -1 && d <= 1)
        return COLOR_RECOMMENDED;
    if (d >= -4 && d <= 4)
        return COLOR_STANDARD;
    if (d < -9 || d > 9)
        return COLOR_PROHIBITED;
    return d < 0 ? cold : COLOR_BENDS;
}

int GetColorGuidanceID(int iCard, int iRfTemp, int iRfFrontVelocity, int iRfBackVelocity,
                       int iCfTemp, int iCfVelocity)
{
    if (!in_range(iCard, N_CARD) || !in_range(iRfTemp, N_RFTEMP) ||
        !in_range(iRfFrontVelocity, N_RFSPEED) || !in_range(iRfBackVelocity, N_RFSPEED) ||
        !in_range(iCfTemp, N_CFTEMP) || !in_range(iCfVelocity, N_CFSPEED))
        return -1;

    return ((((iCard * N_RFTEMP + iRfTemp) * N_RFSPEED + iRfFrontVelocity) * N_RFSPEED
             + iRfBackVelocity) * N_CFTEMP + iCfTemp) * N_CFSPEED + iCfVelocity;
}

int GetGuidanceColorCode(int iGid, int *iFrontColor, int *iBackColor, int *iCardFixColor)
{
    int cfSpeed, cfTemp, rfBack, rfFront, rfTemp, card;

    if (!in_range(iGid, N_ID))
        return -1;

    cfSpeed = iGid % N_CFSPEED;  iGid /= N_CFSPEED;
    cfTemp  = iGid % N_CFTEMP;   iGid /= N_CFTEMP;
    rfBack  = iGid % N_RFSPEED;  iGid /= N_RFSPEED;
    rfFront = iGid % N_RFSPEED;  iGid /= N_RFSPEED;
    rfTemp  = iGid % N_RFTEMP;   iGid /= N_RFTEMP;
    card    = iGid;

    *iFrontColor   = heat_color(5 * rfTemp + 4 * rfFront - 20, rfCenter[card], COLOR_DEFECTS);
    *iBackColor    = heat_color(5 * rfTemp + 4 * rfBack - 20, rfCenter[card], COLOR_DEFECTS);
    *iCardFixColor = heat_color(4 * cfTemp - 5 * cfSpeed, cfCenter[card], COLOR_BENDS);
    return 0;
}
