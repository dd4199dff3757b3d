#!/bin/sh
# Makes a stand-in installation of a CAD product that PelbeZo.exe updates (the CAD programs
# themselves are not rebuilt): the folders its data check and update write to, under DIR; the
# Mono registry entries pointing at them (HKCR/HKLM live in /etc/mono/registry: run as root);
# and a stand-in RghEstMstUpdateTool.exe. Empty BELRETO.exe / NormelorFileManager.exe files
# stand for the programs, whose presence and dates the code checks.
# Usage: make-install.sh DIR PRODUCT [PelbeZo.exe]   PRODUCT as listed in the settings form.
set -e
here=$(cd "$(dirname "$0")" && pwd)
mkdir -p "$1"
dir=$(cd "$1" && pwd)
product=$2
exe=${3:-$here/../../004_PelbeZo/src/bin/PelbeZo/Debug/net48/PelbeZo.exe}
cad="$dir/$product"
mng="$dir/RIK物件管理システム"
presen="$dir/PRESEN"
case "$product" in *ArchiCAD*|*ARCHICAD*) name=ArchiCAD.exe ;; *) name=BELRETO.exe ;; esac
mcs -out:"$dir/CadRegistry.exe" "$here/CadRegistry.cs"
mono "$dir/CadRegistry.exe" "$exe" "$product" "$cad/$name" "$mng/NormelorFileManager.exe" "$presen"
mkdir -p "$cad/Add-Ons/RghEst" "$mng" "$presen/Program"
touch "$cad/$name" "$mng/NormelorFileManager.exe"
mcs -out:"$cad/Add-Ons/RghEst/RghEstMstUpdateTool.exe" "$here/RghEstMstUpdateTool.cs"
mcs -out:"$presen/Program/PRESEN_R.EXE" "$here/PresenStandIn.cs"
