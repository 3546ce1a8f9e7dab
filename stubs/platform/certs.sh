#!/usr/bin/env bash
# Makes a per-run certificate authority (its own name each run) and, signed by it, the certificate
# the platform stand-in serves for the https hosts (server.pfx); Mono trusts the authority through
# cert-sync --user. Usage: certs.sh <folder>
set -e
d=$1
mkdir -p "$d"
openssl req -x509 -newkey rsa:2048 -nodes -days 2 -subj "/CN=norvato stand-in CA $(date +%s%N)" \
  -keyout "$d/ca.key" -out "$d/ca.crt" 2>/dev/null
openssl req -newkey rsa:2048 -nodes -subj "/CN=api.weixin.qq.com" -keyout "$d/server.key" -out "$d/server.csr" 2>/dev/null
printf 'subjectAltName=DNS:www.softplatform.example,DNS:api.weixin.qq.com,DNS:mp.weixin.qq.com\n' > "$d/san.ext"
openssl x509 -req -days 2 -in "$d/server.csr" -CA "$d/ca.crt" -CAkey "$d/ca.key" -CAcreateserial \
  -extfile "$d/san.ext" -out "$d/server.crt" 2>/dev/null
openssl pkcs12 -export -passout pass: -certpbe PBE-SHA1-3DES -keypbe PBE-SHA1-3DES -macalg sha1 \
  -inkey "$d/server.key" -in "$d/server.crt" -out "$d/server.pfx"
cert-sync --user "$d/ca.crt" >/dev/null
