#!/bin/bash
# ./run.sh test                 installs what a new machine lacks, builds every project, runs the tests
# ./run.sh create|ready|vbcallsfortran   builds and starts that program from the run folder run/
set -e
cd "$(dirname "$0")"
TOP=$PWD
if ! command -v mono >/dev/null || ! command -v xvfb-run >/dev/null || [ ! -e /usr/lib/libgdiplus.so ]; then
  apt-get update -qq && DEBIAN_FRONTEND=noninteractive apt-get install -y -qq mono-complete xvfb libgdiplus xauth >/dev/null
fi
export MONO_IOMAP=all
build() { dotnet build -nologo -v q -c Release "$1" >/tmp/build.log || { cat /tmp/build.log; exit 1; }; }
build 001_Create/src/App.vbproj
build 003_Ready/src/App.vbproj
build 002_VBCallsFortran/src/VBCallsFortran.vbproj
# The run folder: Create and Ready share one folder with the files both read and the stand-ins of stubs/.
R=$TOP/run
mkdir -p "$R/Taldavel/INPUT" "$R/Taldavel/Output" "$R/Taldavel/OUTPUT"
cp 001_Create/src/bin/Release/net48/Create.exe* 003_Ready/src/bin/Release/net48/Ready.exe* "$R/"
cp -n 001_Create/data/* "$R/"
[ -e "$R/SlctModel.txt" ] || echo "(none)" > "$R/SlctModel.txt"
display() { if [ -n "$DISPLAY" ]; then "$@"; else xvfb-run -a "$@"; fi; }
case "$1" in
  test)
    build 003_Ready/wpf/SoundLibrary.csproj
    build tests/Tests.vbproj
    cd tests/bin/Release/net48
    display mono "$HOME/.nuget/packages/xunit.runner.console/2.9.3/tools/net48/xunit.console.exe" Tests.dll -parallel none | tee /tmp/xunit.log
    grep -q "Failed: 0" /tmp/xunit.log ;;
  create) cd "$R" && display mono Create.exe ;;
  ready) cd "$R" && display mono Ready.exe ;;
  vbcallsfortran) cd 002_VBCallsFortran/src/bin/Release/net48 && display mono VBCallsFortran.exe ;;
  *) echo "usage: ./run.sh test|create|ready|vbcallsfortran"; exit 2 ;;
esac
