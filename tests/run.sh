#!/usr/bin/env bash
# Construit les deux programmes et leurs tests, puis lance les tests sous Mono et Xvfb.
# Dernière ligne : "N passed, N failed".
set -uo pipefail
cd "$(dirname "$0")/.."
dotnet build TechAssist.slnx -nologo -v q || exit 1
cd tests/TechAssist.Tests/bin/Debug/net48
# Registre émulé de Mono et ~/.config propres à ce dossier.
export HOME="$PWD/home"; mkdir -p "$HOME"
# Sans méthode de saisie X (XIM) : sous une locale réelle, Mono plante parfois sur les touches Alt que SendKeys simule.
export MONO_WINFORMS_XIM_STYLE=disabled
MONO_IOMAP=all LANG=fr_CA.UTF-8 xvfb-run -a -s "-screen 0 1280x1024x24" \
  mono xunit.console.exe TechAssist.Tests.dll -noappdomain "$@" 2>&1 | tee tests.log
ligne=$(grep -E "Total: [0-9]+, Errors: [0-9]+, Failed: [0-9]+" tests.log | tail -1)
total=$(sed -E 's/.*Total: ([0-9]+).*/\1/' <<<"$ligne"); erreurs=$(sed -E 's/.*Errors: ([0-9]+).*/\1/' <<<"$ligne")
echoues=$(sed -E 's/.*Failed: ([0-9]+).*/\1/' <<<"$ligne"); sautes=$(sed -E 's/.*Skipped: ([0-9]+).*/\1/' <<<"$ligne")
[ -n "$ligne" ] || { echo "0 passed, 1 failed"; exit 1; }
echo "$((total - echoues - sautes)) passed, $((echoues + erreurs)) failed"
[ "$((echoues + erreurs))" -eq 0 ] && [ "$total" -gt 0 ]
