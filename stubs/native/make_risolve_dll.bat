#!/bin/bash
# Stand-in for the outside build script of RiSolve.dll, which is not available. Called from the program
# folder as "make_risolve_dll.bat 0" (Ready's 10-argument RiSolve, one point a call) or
# "make_risolve_dll.bat 9" (the older 9-argument RiSolve, the whole run in one call).
# Translates Taldavel/INPUT/Fcn.mpl (with Neq.mpl, Nparam.mpl) by Taldavel/src/mpl.c and compiles
# Taldavel/src/risolve.c with it into Taldavel/OUTPUT/RiSolve.dll (an ELF shared object exporting RiSolve).
cd "$(dirname "$0")/Taldavel" || exit 1
case "$1" in 0) F= ;; 9) F=-DRISOLVE9 ;; *) echo "usage: make_risolve_dll.bat 0|9" >&2; exit 2 ;; esac
T=$(mktemp -d) && trap 'rm -rf "$T"' EXIT
mkdir -p OUTPUT && rm -f OUTPUT/RiSolve.dll
gcc -O2 -o "$T/mpl" src/mpl.c -lm && "$T/mpl" -g INPUT >"$T/model.h" &&
  gcc -O2 -shared -fPIC $F -include "$T/model.h" -o OUTPUT/RiSolve.dll src/risolve.c -lm
