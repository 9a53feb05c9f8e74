#!/bin/bash
# Remplaçant du serveur web qui distribue les paquets de Studys : met chaque dossier de
# stubs/modeles dans <NomParent>.zip et les sert en HTTP sur 127.0.0.1 avec http.server de
# Python, au port PORT_MODELES (8765). Le programme y pointe avec
# ADRESSE_MODELES=http://127.0.0.1:8765/. Avec une commande, il sert tant qu'elle tourne et
# rend son code de sortie ; sans commande, il sert jusqu'à son arrêt.
port=${PORT_MODELES:-8765}
paquets=$(mktemp -d)
(cd "$(dirname "$0")/modeles" && for dossier in *; do python3 -m zipfile -c "$paquets/$dossier.zip" "$dossier"; done)
python3 -m http.server "$port" --bind 127.0.0.1 --directory "$paquets" >/dev/null 2>&1 &
serveur=$!
trap 'kill $serveur; rm -rf "$paquets"' EXIT
until (exec 3<>/dev/tcp/127.0.0.1/$port) 2>/dev/null; do sleep 0.2; done
if [ $# -eq 0 ]; then wait $serveur; else "$@"; fi
