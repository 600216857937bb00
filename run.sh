#!/bin/bash
# ./run.sh test                 installs what a new machine lacks, builds every project, runs the tests
# ./run.sh create|ready|vbcallsfortran   builds and starts that program from the run folder run/
set -e
cd "$(dirname "$0")"
TOP=$PWD
# Lays out a run folder: the files Create and Ready read and the stand-ins of stubs/.
layout() {
  mkdir -p "$1/Taldavel/INPUT" "$1/Taldavel/Output" "$1/Taldavel/OUTPUT"
  cp -n 001_Create/data/* "$1/"
  cp -r stubs/View_HTML.bat stubs/PS_Pad stubs/chm_viewer stubs/native/. "$1/"
}
[ "$1" = layout ] && { layout "$2"; exit; }
# Builds VBCallsFortran's Solve.DLL and 9-argument RiSolve.DLL from 002_VBCallsFortran/model with
# the stand-in tools, in the laid-out folder $1, and puts them into the folder $2.
vbcallsfortran_libs() {
  layout "$1" && cp 002_VBCallsFortran/model/* "$1/Taldavel/INPUT/" &&
    (cd "$1" && ./make_solve_dll.bat 21 && ./make_risolve_dll.bat 9) &&
    cp "$1/Taldavel/OUTPUT/Solve.dll" "$2/Solve.DLL" && cp "$1/Taldavel/OUTPUT/RiSolve.dll" "$2/RiSolve.DLL"
}
[ "$1" = vbcallsfortran-libs ] && { vbcallsfortran_libs "$2" "$3"; exit; }
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null || [ ! -e /usr/lib/libgdiplus.so ] || ! command -v xmessage >/dev/null; then
  apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-complete xvfb libgdiplus xauth x11-utils >/dev/null
fi
export MONO_IOMAP=all
build() { dotnet build -nologo -v q -c Release "$1" >/tmp/build.log || { cat /tmp/build.log; exit 1; }; }
build 001_Create/src/App.vbproj
build 003_Ready/src/App.vbproj
build 002_VBCallsFortran/src/VBCallsFortran.vbproj
# The run folder: Create and Ready share one folder with the files both read and the stand-ins of stubs/.
R=$TOP/run
layout "$R"
cp 001_Create/src/bin/Release/net48/Create.exe* 003_Ready/src/bin/Release/net48/Ready.exe* "$R/"
export MONO_HELP_VIEWER=$R/chm_viewer
# Windows' Shell also finds a tool beside the .exe; Mono's looks only in the current folder and PATH.
export PATH=$R:$PATH
[ -e "$R/SlctModel.txt" ] || echo "(none)" > "$R/SlctModel.txt"
display() { if [ -n "$DISPLAY" ]; then "$@"; else xvfb-run -a "$@"; fi; }
case "$1" in
  test)
    build 003_Ready/wpf/SoundLibrary.csproj
    build tests/Tests.vbproj
    cd tests/bin/Release/net48
    display mono "$HOME/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" Tests.exe -parallel none | tee /tmp/xunit.log
    grep -q "Failed: 0" /tmp/xunit.log ;;
  create) cd "$R" && display mono Create.exe ;;
  ready) cd "$R" && display mono Ready.exe ;;
  vbcallsfortran) B=002_VBCallsFortran/src/bin/Release/net48
    T=$(mktemp -d); vbcallsfortran_libs "$T" "$B"; rm -rf "$T"
    cd "$B" && display mono VBCallsFortran.exe ;;
  *) echo "usage: ./run.sh test|create|ready|vbcallsfortran"; exit 2 ;;
esac
