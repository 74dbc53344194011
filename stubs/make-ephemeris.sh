#!/bin/bash
# Stands in for the yearly planet tables the original installer shipped in the
# program's "ephemeris" folder (1920.N ... 2051.N), read by GetNatal, GetToday
# and CalculateMoon. Debian's swetest (Swiss Ephemeris, built-in Moshier
# ephemeris) does the astronomy; this script only lays out its numbers.
# Usage: make-ephemeris.sh OUTDIR   (e.g. OUTDIR = <program folder>/ephemeris)
# Years whose file already exists are skipped.
# Each file: one header line, then one 78-character line a day, 12:00 UT:
# " 7/ 4/85" date key (M/D/YY, space-padded), then for Sun, Moon, Mercury ...
# Pluto a blank and degrees in sign (2), sign code (2), arc-minutes (2).
set -e -o pipefail
out=${1:?usage: $0 OUTDIR}
mkdir -p "$out"
for y in $(seq 1920 2051); do
  f=$out/$y.N
  [ -s "$f" ] && continue
  n=365; (( y % 4 == 0 && (y % 100 != 0 || y % 400 == 0) )) && n=366
  swetest -b1.1.$y -ut12 -p0123456789 -fTl -hor -head -n$n -emos | awk -v y=$y '
    BEGIN { split("Ar Ta Ge Cn Le Vi Li Sc Sg Cp Aq Pi", sg, " ")
      print "Ephemeris " y ", 12:00 UT, geocentric tropical: Sun Moon Mercury Venus Mars Jupiter Saturn Uranus Neptune Pluto" }
    /^[0-9][0-9]\.[0-9][0-9]\.[0-9]+ / {
      printf "%2d/%2d/%2d", substr($1, 4, 2), substr($1, 1, 2), substr($1, 7) % 100
      for (i = 4; i <= 13; i++) {
        t = int($i * 60 + 0.5) % 21600; r = t % 1800
        printf " %2d%s%02d", int(r / 60), sg[int(t / 1800) + 1], r % 60
      }
      print ""
    }' > "$f.tmp"
  mv "$f.tmp" "$f"
done
