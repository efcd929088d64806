#!/bin/bash
# Stand-in for the Windows font Calibri that the printed pages name: Carlito (fonts-crosextra-carlito,
# Calibri's widths) copied under the name Calibri, with two changes for Mono's text drawing:
# - Mono spaces the lines of a text by the font's hhea ascent and descent, without its line gap,
#   each rounded up to whole pixels. Windows spaces Calibri's lines by its OS/2 win ascent and
#   descent (1950 + 550 units, 20.35 pixels at 12 points); hhea takes the ascent and a descent of
#   490, so that a line of 12 points takes 20 pixels (16 + 4); the print stand-in makes the empty
#   lines longer (stubs/KepesNyomtatas.vb).
# - Mono turns points into pixels at 96 dpi, whatever the resolution; the pages are drawn in units
#   of 1/100 inch. The em is made 96/100 as large, so a size in points comes out as on paper.
set -e
mappa=/usr/local/share/fonts/calibri
[ -e "$mappa/Calibri-Regular.ttf" ] && exit 0
mkdir -p "$mappa"
/usr/bin/python3 - "$mappa" <<'PY'
import glob, logging, sys
from fontTools.ttLib import TTFont
logging.disable(logging.WARNING)
for forras in glob.glob('/usr/share/fonts/truetype/crosextra/Carlito-*.ttf'):
    font = TTFont(forras)
    font['hhea'].ascent = font['OS/2'].usWinAscent
    font['hhea'].descent = -490
    font['hhea'].lineGap = 0
    font['head'].unitsPerEm = round(font['head'].unitsPerEm * 96 / 100)
    for nev in font['name'].names:
        if nev.nameID in (1, 3, 4, 6, 16):
            nev.string = nev.toUnicode().replace('Carlito', 'Calibri')
    font.save(sys.argv[1] + '/' + forras.split('/')[-1].replace('Carlito', 'Calibri'))
PY
fc-cache -f "$mappa"
