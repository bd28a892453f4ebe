# Points the program's address settings at the stand-in servers on this machine: sourced by
# run.sh and tests/run.sh. Usage: point_settings FILE.config
HTTP_PORT=${RENNEREX_HTTP_PORT:-18080}
SMTP_PORT=${RENNEREX_SMTP_PORT:-12525}
API_KEY=${RENNEREX_API_KEY:-cle-locale}
point_settings() {
  python3 - "$1" "$HTTP_PORT" "$SMTP_PORT" "$API_KEY" <<'PY'
import re, sys
path, http, smtp, key = sys.argv[1:]
values = {'UrlInternet': f'http://127.0.0.1:{http}/', 'BaseURL': f'http://127.0.0.1:{http}/barreau/',
          'ApiKey': key, 'UrlNettoyage': f'http://127.0.0.1:{http}/barreau/nettoyeur_images.php?token={key}',
          'SmtpHost': '127.0.0.1', 'SmtpPort': smtp, 'SmtpSsl': 'False', 'UrlCartes': f'http://127.0.0.1:{http}/cartes/'}
text = open(path, encoding='utf-8').read()
for name, value in values.items():
    text = re.sub(r'(<setting name="%s" serializeAs="String">\s*<value>)[^<]*(</value>)' % name,
                  lambda m: m.group(1) + value + m.group(2), text)
open(path, 'w', encoding='utf-8').write(text)
PY
}
