/* Stand-in for SlpApi7x32, the label printer's library: labels print as text. */
#include <stdio.h>
#include <stdlib.h>
#include <string.h>
#include <unistd.h>
#define PRINTER getenv("SLP_PRINTER")
#define OUT(...) dprintf(1, __VA_ARGS__)
static int error, debug, width, height, rotation, fonts, sizes[99];
static char style[200];
static int fail(int code) { if (debug) dprintf(2, "Error %d\n", code); return error = code, 0; }
int SlpGetVersion(char *text) { return sprintf(text, "Stand-in 1"); }
int SlpFindPrinters(int all) { return PRINTER != NULL; }
int SlpGetPrinterName(int index, char *name, int maxChars) { return snprintf(name, maxChars, "%s", PRINTER); }
int SlpOpenPrinter(char *name, int id, int portrait) { return !PRINTER || strcmp(name, PRINTER) ? fail(1) : (width = portrait ? 1100 : 3500, height = 4600 - width, 1); }
void SlpClosePrinter() { width = height = 0; }
int SlpGetLabelWidth() { return width; }
int SlpGetLabelHeight() { return height; }
int SlpGetErrorCode() { return error; }
void SlpDebugMode(int mode) { debug = mode; }
int SlpCreateFont(char *name, int points, int attributes) { return sizes[++fonts] = points, fonts; }
int SlpGetTextWidth(int font, char *text) { return strlen(text) * sizes[font] * 10; }
int SlpDeleteFont(int font) { return font > 0 && font <= fonts && sizes[font] ? sizes[font] = 0, 1 : fail(3); }
int SlpStartLabel() { return OUT("Label %d %d\n", width, height); }
int SlpEndLabel() { return OUT("End\n"); }
void SlpCopyLabelToClipboard() { OUT("Copied\n"); }
void SlpSetRotation(int angle) { rotation = angle; }
void SlpDrawTextXY(int x, int y, int font, char *text) { OUT("Text %d %d %d %d %s\n", x, y, sizes[font], rotation, text); }
void SlpDrawRectangle(int x, int y, int width, int height, int thickness) { OUT("Rectangle %d %d %d %d %d\n", x, y, width, height, thickness); }
void SlpDrawLine(int x, int y, int xEnd, int yEnd, int thickness) { OUT("Line %d %d %d %d %d\n", x, y, xEnd, yEnd, thickness); }
int SlpDrawPicture(int x, int y, int right, int bottom, char *path) { return access(path, R_OK) ? fail(2) : OUT("Picture %d %d %d %d %s\n", x, y, right, bottom, path); }
void SlpSetBarCodeStyle(int symbology, int ratio, int mode, int security, int readable, int points, int attributes, char *face) { sprintf(style, "%d %d %d %d %d %d %d %.99s", symbology, ratio, mode, security, readable, points, attributes, face); }
void SlpDrawBarCode(int x, int y, int right, int bottom, char *text) { OUT("Barcode %d %d %d %d %s %d %s\n", x, y, right, bottom, style, rotation, text); }
