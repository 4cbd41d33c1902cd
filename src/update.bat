#!/bin/sh
# Started by About > Update (frmUpdate) once the new program is downloaded beside this file as
# LanvaTec_New.exe: waits for the running program (which started it) to end, puts the download in its
# place and starts it.
dir=$(dirname "$0")
while kill -0 $PPID 2>/dev/null; do sleep 1; done
mv -f "$dir/LanvaTec_New.exe" "$dir/LanvaTec.exe"
exec mono "$dir/LanvaTec.exe"
