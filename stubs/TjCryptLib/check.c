/* Round-trip check of the TjCryptLib stand-in: both key types, a wrong password, a damaged file. */
#include <stdint.h>
#include <stdio.h>
#include <string.h>

int TjCryptEncryptMemToFile(const uint8_t *, uint32_t, const char *, uint8_t, const char *);
int TjCryptDecryptFileToFile(const char *, const char *, const char *);

static int same(const char *name, const char *text) {
    char buf[256] = {0};
    FILE *f = fopen(name, "rb");
    size_t n = f ? fread(buf, 1, sizeof buf - 1, f) : 0;
    if (f) fclose(f);
    return n == strlen(text) && memcmp(buf, text, n) == 0;
}

int main(void) {
    const char *text = "<?xml version=\"1.0\"?><TAXRETURN>12345</TAXRETURN>";
    int fails = 0;
#define CHECK(c) do { if (!(c)) { printf("failed: %s\n", #c); fails++; } } while (0)
    CHECK(TjCryptEncryptMemToFile((const uint8_t *)text, strlen(text), "chk-d.tjd", 1, NULL) == 0);
    CHECK(!same("chk-d.tjd", text));
    CHECK(TjCryptDecryptFileToFile("chk-d.tjd", "chk-d.xml", NULL) == 0 && same("chk-d.xml", text));
    CHECK(TjCryptEncryptMemToFile((const uint8_t *)text, strlen(text), "chk-p.tjd", 2, "secret") == 0);
    CHECK(TjCryptDecryptFileToFile("chk-p.tjd", "chk-p.xml", "secret") == 0 && same("chk-p.xml", text));
    CHECK(TjCryptDecryptFileToFile("chk-p.tjd", "chk-x.xml", "wrong") == 7);
    CHECK(TjCryptEncryptMemToFile((const uint8_t *)text, strlen(text), "chk-e.tjd", 2, "") == 2);
    CHECK(TjCryptDecryptFileToFile("chk-d.xml", "chk-x.xml", NULL) == 3);
    CHECK(TjCryptEncryptMemToFile((const uint8_t *)text, strlen(text), "no-such-dir/x.tjd", 1, NULL) == 4);
    printf("%d passed, %d failed\n", 9 - fails, fails);
    return fails != 0;
}
