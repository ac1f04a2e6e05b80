#!/bin/sh
# Builds the stand-in (stubs/Standin) and puts it under the names and folders where the program looks for
# Boot Animation Previewer and RALVIRIO Software Manager (ProgramFilesX86 is "" under Mono, so "/").
set -e
cd "$(dirname "$0")"
dotnet build Standin -o Standin/out -nologo -v q
for exe in "/RALVIRIO MicroApps/Boot Animation Previewer/Boot Animation Previewer.exe" \
           "/RALVIRIO MicroApps/Boot Animation Previewer/epreviewer.exe" \
           "/RALVIRIO MicroApps/RALVIRIO Software Manager/RALVIRIO Software Manager.exe" \
           "/RALVIRIO BelveZa/RALVIRIO Software Manager/RALVIRIO Software Manager.exe"; do
  mkdir -p "$(dirname "$exe")"
  cp Standin/out/Standin.exe "$exe"
done
