#!/bin/bash
# Stand-in for the company file share \\fileserver.example (see README.txt).
# Mono on Linux takes the code's UNC paths as plain file names in the working directory
# (a backslash is an ordinary character there), so this links those names in the current
# directory to this folder: every file under IRDA/ in both spellings the code uses (IRDA, irda)
# and the data folder share/data/ (Wizzard's save dialog) with its trailing backslash.
share=$(cd "$(dirname "$0")" && pwd)
(cd "$share" && find IRDA -type f) | while read -r f; do
    name=${f//\//\\}
    ln -sfn "$share/$f" "\\\\fileserver.example\\$name"
    ln -sfn "$share/$f" "\\\\fileserver.example\\irda${name#IRDA}"
done
ln -sfn "$share/share/data" '\\fileserver.example\share\data\'
