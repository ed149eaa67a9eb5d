#!/usr/bin/env bash
# Stand-in for the practice-management host whose per-user settings this program copies; it is not
# the host. Like the host's installer, it makes an install folder whose Cust/ holds settings files
# named ID.kind.ext for two user IDs and Default, and a documents folder, and sets their paths as
# EXEPATH and DOCPATH in Mono's per-user registry, under the key that Form1_Load reads.
# Usage: stubs/host.sh [folder; default /tmp/settingshost]
set -e
dir=${1:-/tmp/settingshost}
key=$(grep -o -m1 '"HKEY_CURRENT_USER[^"]*"' "$(dirname "$0")/../src/Form1.vb")
rm -rf "$dir"
mkdir -p "$dir/install/Cust" "$dir/documents"
for id in DDS1 DDS2 Default; do
    for kind in chart.startup perio.startup ledger.layout; do
        echo "$kind settings of $id" > "$dir/install/Cust/$id.$kind"
    done
done
csharp -e "Microsoft.Win32.Registry.SetValue(@$key, \"EXEPATH\", \"$dir/install/\");
Microsoft.Win32.Registry.SetValue(@$key, \"DOCPATH\", \"$dir/documents/\");"
echo "EXEPATH=$dir/install/ DOCPATH=$dir/documents/"
