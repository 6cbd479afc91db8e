/*
 * PCP20CE.c - stand-in for the printer maker's certificate conversion DLL (PCP20CE.dll), written
 * from its caller in src/IPsec_Set.vb, on OpenSSL's libcrypto. Build as a native library named
 * PCP20CE.dll beside the exe:
 *   gcc -shared -fPIC -O2 -Wall -o OUT/PCP20CE.dll PCP20CE.c -lcrypto
 *
 * Output form: PEM text, without a terminating zero, its length in bytes written to the length
 * argument. The public key is the certificate ("BEGIN CERTIFICATE"); the private key is an
 * unencrypted PKCS#8 key ("BEGIN PRIVATE KEY"). Each output buffer holds OUT_MAX bytes (the
 * caller allocates 8194 and passes offset 2); longer text is an error and nothing is copied.
 * Every function returns 0 on success and -1 on failure.
 */
#include <string.h>
#include <openssl/bio.h>
#include <openssl/pem.h>
#include <openssl/pkcs12.h>
#include <openssl/provider.h>
#include <openssl/x509.h>

#define OUT_MAX  8192
#define PASS_MAX 256

static int providers_loaded;

/* Copies what was written to the memory BIO into out; fails if it does not fit. */
static int bio_to_buffer(BIO *bio, unsigned char *out, int *len)
{
    char *data;
    long n = BIO_get_mem_data(bio, &data);

    if (n <= 0 || n > OUT_MAX)
        return -1;
    memcpy(out, data, (size_t)n);
    *len = (int)n;
    return 0;
}

int CXIKE_Pkcs12(unsigned char *pcBuffer, int iLength, unsigned char *pbyPassData, int iPassLen,
                 unsigned char *pbyPublicData, int *piPublicLen,
                 unsigned char *pbyPrivateData, int *piPrivateLen)
{
    const unsigned char *p = pcBuffer;
    char pass[PASS_MAX + 1];
    PKCS12 *p12 = NULL;
    EVP_PKEY *pkey = NULL;
    X509 *cert = NULL;
    BIO *bio = NULL;
    int ret = -1;

    if (iLength <= 0 || iPassLen < 0 || iPassLen > PASS_MAX)
        return -1;
    /* The password may or may not include its terminating zero. */
    memcpy(pass, pbyPassData, (size_t)iPassLen);
    pass[iPassLen] = '\0';

    /* Files exported by older tools use RC2 or RC4, found only in the legacy provider. Loading
     * any provider stops the default one loading by itself, so it is loaded too. */
    if (!providers_loaded) {
        OSSL_PROVIDER_load(NULL, "legacy");
        OSSL_PROVIDER_load(NULL, "default");
        providers_loaded = 1;
    }

    p12 = d2i_PKCS12(NULL, &p, iLength);
    if (p12 == NULL || !PKCS12_parse(p12, pass, &pkey, &cert, NULL) || pkey == NULL || cert == NULL)
        goto done;

    bio = BIO_new(BIO_s_mem());
    if (bio == NULL || !PEM_write_bio_X509(bio, cert) ||
        bio_to_buffer(bio, pbyPublicData, piPublicLen) != 0)
        goto done;
    BIO_free(bio);
    bio = BIO_new(BIO_s_mem());
    if (bio == NULL || !PEM_write_bio_PrivateKey(bio, pkey, NULL, NULL, 0, NULL, NULL) ||
        bio_to_buffer(bio, pbyPrivateData, piPrivateLen) != 0)
        goto done;
    ret = 0;

done:
    OPENSSL_cleanse(pass, sizeof(pass));
    BIO_free(bio);
    X509_free(cert);
    EVP_PKEY_free(pkey);
    PKCS12_free(p12);
    return ret;
}

int CXIKE_DerToPem(unsigned char *pcBuffer, int iLength, unsigned char *pbyPemData, int *piPemLen)
{
    const unsigned char *p = pcBuffer;
    X509 *cert;
    BIO *bio = NULL;
    int ret = -1;

    if (iLength <= 0)
        return -1;
    cert = d2i_X509(NULL, &p, iLength);
    if (cert == NULL)
        return -1;

    bio = BIO_new(BIO_s_mem());
    if (bio != NULL && PEM_write_bio_X509(bio, cert) &&
        bio_to_buffer(bio, pbyPemData, piPemLen) == 0)
        ret = 0;

    BIO_free(bio);
    X509_free(cert);
    return ret;
}
