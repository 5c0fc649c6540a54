#!/usr/bin/env bash
# Starts the linkage program as the host application does: builds it if needed, makes the sample
# database if missing (a stand-in for the host's data) and runs the ClickOnce launcher stand-in with
# the activation text user,userNo,returnNo,taxKbn,version,dbPath,password.
# Settings (environment): TAX_KBN (消費税区分, default 1), VERSION (default 2024, the program's e-Tax year),
# PASSWORD (empty: default encryption), DB (default run/sample.db), PUBLIC (log root, default run/public).
# Without DISPLAY the program runs under xvfb-run -a.
set -euo pipefail
root="$(cd "$(dirname "$0")" && pwd)"
cd "$root"
export MONO_IOMAP=all DOTNET_CLI_TELEMETRY_OPTOUT=1 DOTNET_NOLOGO=1

program=007_CylelixBRATjrMainPlayer/src/bin/Debug/Cylelix.BRA.TjrMain.Player.exe
launcher=stubs/ClickOnce/Launcher/bin/Debug/ClickOnceLauncher.exe
sampledb=stubs/HostApp/SampleDb/bin/Debug/MakeSampleDb.exe
for p in "$program:007_CylelixBRATjrMainPlayer/src/CylelixBRATjrMainPlayer.vbproj" \
         "$launcher:stubs/ClickOnce/Launcher/ClickOnceLauncher.vbproj" \
         "$sampledb:stubs/HostApp/SampleDb/MakeSampleDb.vbproj"; do
  [ -f "${p%%:*}" ] || dotnet build -v q -nologo "${p#*:}"
done

mkdir -p run
db="$(realpath -m "${DB:-run/sample.db}")"
[ -f "$db" ] || mono "$sampledb" "$db"
# The program logs under %PUBLIC%\BlueReturnA\LOG (%ALLUSERSPROFILE% where the OS version is below 6).
export PUBLIC="${PUBLIC:-$root/run/public}" ALLUSERSPROFILE="${ALLUSERSPROFILE:-${PUBLIC:-$root/run/public}}"
mkdir -p "$PUBLIC/BlueReturnA/LOG"

# A Windows path holds no '?', so the program reads each '?' in the path as a space.
text="1234567890123456,100001,0000000001,${TAX_KBN:-1},${VERSION:-2024},${db// /?},${PASSWORD:-}"
# Mono names another mono process after its runtime file and this one after its entry assembly, so the
# program's second-instance check (KSM009E) sees a second start only when the runtime runs under the
# launcher's name, as the exe itself would on Windows: a copy of the runtime beside the run data.
runtime=run/ClickOnceLauncher
[ -x "$runtime" ] || cp "$(readlink -f "$(command -v mono)")" "$runtime"
run=("$runtime" "$launcher" "$program" "$text")
if [ -n "${DISPLAY:-}" ]; then "${run[@]}"; else xvfb-run -a "${run[@]}"; fi
