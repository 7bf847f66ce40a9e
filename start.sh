#!/bin/bash
# Builds SurveyApp, makes the handheld database and c:\xml\path.xml when absent, and starts the program
# (on $DISPLAY, or under Xvfb where there is none).
set -e
cd "$(dirname "$0")"
root=$(pwd)
dotnet build 002_SurveyApp/src/SurveyApp.vbproj -nologo -v q
cd 002_SurveyApp/src/bin/Debug/net48
[ -f HandheldData.sdf ] || sqlite3 HandheldData.sdf < "$root/001_CysaTro/src/HandheldData.sql"
[ -f 'c:\xml\path.xml' ] || echo "<Paths><Path><Name>Handheld</Name><Kind>sdf</Kind><Location>$(pwd)/HandheldData.sdf</Location></Path></Paths>" > 'c:\xml\path.xml'
if [ -n "$DISPLAY" ]; then exec mono SurveyApp.exe; else exec xvfb-run -a mono SurveyApp.exe; fi
