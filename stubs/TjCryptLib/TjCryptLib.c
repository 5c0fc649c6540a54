/*
 * Stand-in for TjCryptLib.dll, the Windows encryption library the linkage program calls to write its
 * .tjd file. Own code, built here with gcc as libTjCryptLib.so; the same entry points, crypt types and
 * error codes as 011 Common/TjCryptLib.vb. It really encrypts: ChaCha20 with a key derived from the
 * built-in default key (DEFAULT) or the given password (PASSWORD, AUTHKEY), sealed with HMAC-SHA-256,
 * so the decrypt entry point reads the file back and refuses a wrong password. Its file layout is its
 * own: "TJD1", type (1 byte), salt (16), nonce (12), cipher text, tag (32).
 */
#include <stdint.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

enum { TJ_DEFAULT = 1, TJ_PASSWORD = 2, TJ_AUTHKEY = 3 };
enum { SUCCESS, FAIL, ARGUMENT_ERROR, DATA_FORMAT_ERROR, FILE_ERROR, MEMORY_ERROR, ENCRYPT_FAILED, DECRYPT_FAILED };

#define HEAD 33
#define TAG 32
#define ROUNDS 4096
static const char DEFAULT_KEY[] = "TjCryptLib stand-in default key";

/* ---- SHA-256 ---- */
typedef struct { uint32_t h[8]; uint8_t buf[64]; uint64_t len; size_t n; } sha256;
static const uint32_t K256[64] = {
    0x428a2f98,0x71374491,0xb5c0fbcf,0xe9b5dba5,0x3956c25b,0x59f111f1,0x923f82a4,0xab1c5ed5,
    0xd807aa98,0x12835b01,0x243185be,0x550c7dc3,0x72be5d74,0x80deb1fe,0x9bdc06a7,0xc19bf174,
    0xe49b69c1,0xefbe4786,0x0fc19dc6,0x240ca1cc,0x2de92c6f,0x4a7484aa,0x5cb0a9dc,0x76f988da,
    0x983e5152,0xa831c66d,0xb00327c8,0xbf597fc7,0xc6e00bf3,0xd5a79147,0x06ca6351,0x14292967,
    0x27b70a85,0x2e1b2138,0x4d2c6dfc,0x53380d13,0x650a7354,0x766a0abb,0x81c2c92e,0x92722c85,
    0xa2bfe8a1,0xa81a664b,0xc24b8b70,0xc76c51a3,0xd192e819,0xd6990624,0xf40e3585,0x106aa070,
    0x19a4c116,0x1e376c08,0x2748774c,0x34b0bcb5,0x391c0cb3,0x4ed8aa4a,0x5b9cca4f,0x682e6ff3,
    0x748f82ee,0x78a5636f,0x84c87814,0x8cc70208,0x90befffa,0xa4506ceb,0xbef9a3f7,0xc67178f2};
#define ROR(x, n) (((x) >> (n)) | ((x) << (32 - (n))))

static void sha_block(sha256 *s, const uint8_t *p) {
    uint32_t w[64], a, b, c, d, e, f, g, h, t1, t2;
    for (int i = 0; i < 16; i++) w[i] = (uint32_t)p[4*i] << 24 | (uint32_t)p[4*i+1] << 16 | (uint32_t)p[4*i+2] << 8 | p[4*i+3];
    for (int i = 16; i < 64; i++)
        w[i] = w[i-16] + (ROR(w[i-15], 7) ^ ROR(w[i-15], 18) ^ (w[i-15] >> 3)) + w[i-7]
             + (ROR(w[i-2], 17) ^ ROR(w[i-2], 19) ^ (w[i-2] >> 10));
    a = s->h[0]; b = s->h[1]; c = s->h[2]; d = s->h[3]; e = s->h[4]; f = s->h[5]; g = s->h[6]; h = s->h[7];
    for (int i = 0; i < 64; i++) {
        t1 = h + (ROR(e, 6) ^ ROR(e, 11) ^ ROR(e, 25)) + ((e & f) ^ (~e & g)) + K256[i] + w[i];
        t2 = (ROR(a, 2) ^ ROR(a, 13) ^ ROR(a, 22)) + ((a & b) ^ (a & c) ^ (b & c));
        h = g; g = f; f = e; e = d + t1; d = c; c = b; b = a; a = t1 + t2;
    }
    s->h[0] += a; s->h[1] += b; s->h[2] += c; s->h[3] += d; s->h[4] += e; s->h[5] += f; s->h[6] += g; s->h[7] += h;
}
static void sha_init(sha256 *s) {
    static const uint32_t iv[8] = {0x6a09e667,0xbb67ae85,0x3c6ef372,0xa54ff53a,0x510e527f,0x9b05688c,0x1f83d9ab,0x5be0cd19};
    memcpy(s->h, iv, sizeof iv); s->len = 0; s->n = 0;
}
static void sha_update(sha256 *s, const uint8_t *p, size_t n) {
    s->len += n;
    while (n--) { s->buf[s->n++] = *p++; if (s->n == 64) { sha_block(s, s->buf); s->n = 0; } }
}
static void sha_final(sha256 *s, uint8_t out[32]) {
    uint64_t bits = s->len * 8; uint8_t pad = 0x80, zero = 0, l[8];
    sha_update(s, &pad, 1);
    while (s->n != 56) sha_update(s, &zero, 1);
    for (int i = 0; i < 8; i++) l[i] = (uint8_t)(bits >> (56 - 8*i));
    sha_update(s, l, 8);
    for (int i = 0; i < 8; i++) { out[4*i] = s->h[i] >> 24; out[4*i+1] = s->h[i] >> 16; out[4*i+2] = s->h[i] >> 8; out[4*i+3] = s->h[i]; }
}

/* ---- HMAC-SHA-256 over up to two parts ---- */
static void hmac(const uint8_t *key, size_t klen, const uint8_t *a, size_t alen, const uint8_t *b, size_t blen, uint8_t out[32]) {
    uint8_t k[64] = {0}, pad[64], inner[32]; sha256 s;
    if (klen > 64) { sha_init(&s); sha_update(&s, key, klen); sha_final(&s, k); } else memcpy(k, key, klen);
    for (int i = 0; i < 64; i++) pad[i] = k[i] ^ 0x36;
    sha_init(&s); sha_update(&s, pad, 64); sha_update(&s, a, alen); if (b) sha_update(&s, b, blen); sha_final(&s, inner);
    for (int i = 0; i < 64; i++) pad[i] = k[i] ^ 0x5c;
    sha_init(&s); sha_update(&s, pad, 64); sha_update(&s, inner, 32); sha_final(&s, out);
}

/* Encryption and MAC keys from the secret and the salt (iterated HMAC). */
static void derive(const char *secret, const uint8_t salt[16], uint8_t enc[32], uint8_t mac[32]) {
    uint8_t prk[32];
    hmac(salt, 16, (const uint8_t *)secret, strlen(secret), NULL, 0, prk);
    for (int i = 0; i < ROUNDS; i++) hmac(salt, 16, prk, 32, (const uint8_t *)secret, strlen(secret), prk);
    hmac(prk, 32, (const uint8_t *)"enc", 3, NULL, 0, enc);
    hmac(prk, 32, (const uint8_t *)"mac", 3, NULL, 0, mac);
}

/* ---- ChaCha20 (RFC 8439), XORs the key stream into p ---- */
#define ROL(x, n) (((x) << (n)) | ((x) >> (32 - (n))))
#define QR(a, b, c, d) a += b; d ^= a; d = ROL(d, 16); c += d; b ^= c; b = ROL(b, 12); \
                       a += b; d ^= a; d = ROL(d, 8);  c += d; b ^= c; b = ROL(b, 7)
static uint32_t le32(const uint8_t *p) { return p[0] | (uint32_t)p[1] << 8 | (uint32_t)p[2] << 16 | (uint32_t)p[3] << 24; }
static void chacha20(const uint8_t key[32], const uint8_t nonce[12], uint8_t *p, size_t n) {
    uint32_t st[16], x[16], ctr = 1; uint8_t ks[64];
    st[0] = 0x61707865; st[1] = 0x3320646e; st[2] = 0x79622d32; st[3] = 0x6b206574;
    for (int i = 0; i < 8; i++) st[4+i] = le32(key + 4*i);
    for (int i = 0; i < 3; i++) st[13+i] = le32(nonce + 4*i);
    for (size_t off = 0; off < n; off += 64) {
        st[12] = ctr++; memcpy(x, st, sizeof x);
        for (int i = 0; i < 10; i++) {
            QR(x[0], x[4], x[8], x[12]); QR(x[1], x[5], x[9], x[13]); QR(x[2], x[6], x[10], x[14]); QR(x[3], x[7], x[11], x[15]);
            QR(x[0], x[5], x[10], x[15]); QR(x[1], x[6], x[11], x[12]); QR(x[2], x[7], x[8], x[13]); QR(x[3], x[4], x[9], x[14]);
        }
        for (int i = 0; i < 16; i++) { uint32_t v = x[i] + st[i]; ks[4*i] = v; ks[4*i+1] = v >> 8; ks[4*i+2] = v >> 16; ks[4*i+3] = v >> 24; }
        for (size_t i = 0; i < 64 && off + i < n; i++) p[off + i] ^= ks[i];
    }
}

static const char *secret_for(int type, const char *password) {
    if (type == TJ_DEFAULT) return DEFAULT_KEY;
    if ((type == TJ_PASSWORD || type == TJ_AUTHKEY) && password && *password) return password;
    return NULL;
}

static int write_file(const char *name, const uint8_t *p, size_t n) {
    FILE *f = fopen(name, "wb");
    if (!f) return FILE_ERROR;
    int ok = fwrite(p, 1, n, f) == n;
    if (fclose(f) != 0) ok = 0;
    if (!ok) { remove(name); return FILE_ERROR; }
    return SUCCESS;
}

int TjCryptEncryptMemToFile(const uint8_t *data, uint32_t len, const char *outFile, uint8_t type, const char *password) {
    const char *secret = secret_for(type, password);
    if (!data || !outFile || !*outFile || !secret) return ARGUMENT_ERROR;
    size_t total = HEAD + (size_t)len + TAG;
    uint8_t *buf = malloc(total), enc[32], mac[32];
    if (!buf) return MEMORY_ERROR;
    FILE *r = fopen("/dev/urandom", "rb");
    int got = r && fread(buf + 5, 1, 28, r) == 28;
    if (r) fclose(r);
    if (!got) { free(buf); return ENCRYPT_FAILED; }
    memcpy(buf, "TJD1", 4); buf[4] = type;
    memcpy(buf + HEAD, data, len);
    derive(secret, buf + 5, enc, mac);
    chacha20(enc, buf + 21, buf + HEAD, len);
    hmac(mac, 32, buf, HEAD + (size_t)len, NULL, 0, buf + HEAD + len);
    int rc = write_file(outFile, buf, total);
    free(buf);
    return rc;
}

int TjCryptDecryptFileToFile(const char *inFile, const char *outFile, const char *password) {
    if (!inFile || !outFile || !*inFile || !*outFile) return ARGUMENT_ERROR;
    FILE *f = fopen(inFile, "rb");
    if (!f) return FILE_ERROR;
    long size = (fseek(f, 0, SEEK_END) == 0) ? ftell(f) : -1;
    rewind(f);
    uint8_t *buf = size >= 0 ? malloc((size_t)size + 1) : NULL, enc[32], mac[32], tag[32];
    if (!buf) { fclose(f); return size < 0 ? FILE_ERROR : MEMORY_ERROR; }
    int got = fread(buf, 1, (size_t)size, f) == (size_t)size;
    fclose(f);
    int rc = SUCCESS;
    if (!got) rc = FILE_ERROR;
    else if (size < HEAD + TAG || memcmp(buf, "TJD1", 4) != 0 || buf[4] < TJ_DEFAULT || buf[4] > TJ_AUTHKEY) rc = DATA_FORMAT_ERROR;
    else if (!secret_for(buf[4], password)) rc = ARGUMENT_ERROR;
    if (rc != SUCCESS) { free(buf); return rc; }
    size_t len = (size_t)size - HEAD - TAG;
    derive(secret_for(buf[4], password), buf + 5, enc, mac);
    hmac(mac, 32, buf, HEAD + len, NULL, 0, tag);
    uint8_t diff = 0;
    for (int i = 0; i < TAG; i++) diff |= tag[i] ^ buf[HEAD + len + i];
    if (diff) { free(buf); return DECRYPT_FAILED; }
    chacha20(enc, buf + 21, buf + HEAD, len);
    rc = write_file(outFile, buf + HEAD, len);
    free(buf);
    return rc;
}
