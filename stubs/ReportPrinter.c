/*
 * Stand-in for ReportPrinter.dll, the report renderer that NJA01 prints through (Common.vb, ReportPrint).
 * The real renderer lays the CSV out on the form described by the layout XML and sends it to the printer.
 * This stand-in does not read the layout: it "prints" the CSV as plain text into a print-out file beside
 * it (same name, .prn, in UTF-8) holding the printer's name, the layout's path, the mode and every
 * record; the program writes its print CSVs in UTF-16 with a byte order mark.
 * Built as libReportPrinter.so by src/NJA01.vbproj.
 */
#include <iconv.h>
#include <stdio.h>
#include <stdlib.h>
#include <string.h>

/* The program passes Windows paths: backslashes become slashes. */
static void unix_path(char *dst, const char *src, size_t size)
{
    size_t i;
    for (i = 0; i + 1 < size && src[i]; i++)
        dst[i] = src[i] == '\\' ? '/' : src[i];
    dst[i] = '\0';
}

/* Writes the CSV's records to the print-out, as UTF-8. */
static int print_records(FILE *csv, FILE *prn)
{
    static char data[1 << 20], text[3 << 20];
    size_t length = fread(data, 1, sizeof data, csv), left, room = sizeof text;
    char *in = data, *out = text;
    iconv_t utf16;

    if (ferror(csv) || !feof(csv))
        return -1;
    if (length < 2 || (unsigned char)data[0] != 0xFF || (unsigned char)data[1] != 0xFE)
        return fwrite(data, 1, length, prn) == length ? 0 : -1;
    utf16 = iconv_open("UTF-8", "UTF-16LE");
    in += 2;
    left = length - 2;
    if (utf16 == (iconv_t)-1 || iconv(utf16, &in, &left, &out, &room) == (size_t)-1)
        return -1;
    iconv_close(utf16);
    return fwrite(text, 1, out - text, prn) == (size_t)(out - text) ? 0 : -1;
}

int ReportPrint(const char *xml_file, const char *csv_file, int print_mode, const char *print_name,
                int *err_code, char *err_message)
{
    char csv_path[4096], prn_path[4096];
    FILE *csv, *prn;
    char *dot;
    int result;

    unix_path(csv_path, csv_file, sizeof csv_path);
    csv = fopen(csv_path, "rb");
    if (csv == NULL) {
        *err_code = 1;
        strcpy(err_message, "CSV not read");
        return 1;
    }
    strcpy(prn_path, csv_path);
    dot = strrchr(prn_path, '.');
    strcpy(dot != NULL && strchr(dot, '/') == NULL ? dot : prn_path + strlen(prn_path), ".prn");
    prn = fopen(prn_path, "wb");
    if (prn == NULL) {
        fclose(csv);
        *err_code = 2;
        strcpy(err_message, "PRN not written");
        return 2;
    }
    fprintf(prn, "printer: %s\r\nlayout: %s\r\nmode: %d\r\n", print_name, xml_file, print_mode);
    result = print_records(csv, prn);
    fclose(csv);
    fclose(prn);
    if (result != 0) {
        *err_code = 3;
        strcpy(err_message, "CSV not read");
        return 3;
    }
    *err_code = 0;
    err_message[0] = '\0';
    return 0;
}
