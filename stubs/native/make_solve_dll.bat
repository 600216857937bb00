#!/bin/bash
# Stand-in for the outside build script of Solve.dll, which is not available. Called from the program
# folder as "make_solve_dll.bat 21" or "22" (the Jacobian mode; the stand-in needs no Jacobian).
# Translates Taldavel/INPUT/Fcn.mpl (with Neq.mpl, Nparam.mpl) by Taldavel/src/mpl.c and compiles
# Taldavel/src/solve.c with it into Taldavel/OUTPUT/Solve.dll (an ELF shared object exporting Solve).
cd "$(dirname "$0")/Taldavel" || exit 1
case "$1" in 21|22) ;; *) echo "usage: make_solve_dll.bat 21|22" >&2; exit 2 ;; esac
T=$(mktemp -d) && trap 'rm -rf "$T"' EXIT
mkdir -p OUTPUT && rm -f OUTPUT/Solve.dll
gcc -O2 -o "$T/mpl" src/mpl.c -lm && "$T/mpl" -g INPUT >"$T/model.h" &&
  gcc -O2 -shared -fPIC -include "$T/model.h" -o OUTPUT/Solve.dll src/solve.c -lm
