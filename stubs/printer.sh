# Stand-in for a printer: starts cupsd and adds the cups-pdf virtual printer "PDF" as the default,
# so that PrintDialog offers it; printed pages land as PDF files in $OUT. Safe to run again.
# Needs root and the Debian packages cups and printer-driver-cups-pdf.
set -e
OUT=/tmp/cups-pdf

# Every user's pages (root's and anonymous ones too) go to one fixed, writable folder, each
# file named job_<id>-<title>.pdf so that a new job does not overwrite an earlier one.
mkdir -p "$OUT" && chmod 1777 "$OUT"
sed -i -e "s|^#\?Out .*|Out $OUT|" -e "s|^#\?AnonDirName .*|AnonDirName $OUT|" \
    -e "s|^#\?UserUMask .*|UserUMask 0022|" -e "s|^#\?Label .*|Label 1|" \
    -e "s|^#\?TitlePref .*|TitlePref 1|" /etc/cups/cups-pdf.conf

lpstat -r 2>/dev/null | grep -q "is running" || cupsd
i=0; until lpstat -r 2>/dev/null | grep -q "is running"; do
    i=$((i+1)); [ $i -le 50 ] || { echo "cupsd did not start" >&2; exit 1; }; sleep 0.2
done

MODEL=$(lpinfo -m | awk 'tolower($0) ~ /cups-pdf/ {print $1; exit}')
lpadmin -p PDF -v cups-pdf:/ -m "$MODEL" -E
lpadmin -d PDF
lpoptions -d PDF >/dev/null
echo "Printer PDF ($MODEL) is the default; PDF files land in $OUT"
