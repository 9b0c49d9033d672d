#!/usr/bin/env python3
"""Stand-in for the EU VIES checkVatService (SOAP), for running and testing the program here.

Usage: python3 vies_stub.py PORT
Listens on 127.0.0.1:PORT, reads countryCode and vatNumber from a checkVat request and answers
from register.txt beside this file (one line each: country;number;name;address).
A country code that is not two letters gets a SOAP fault INVALID_INPUT (HTTP 500).
"""
import datetime
import os
import re
import sys
from http.server import BaseHTTPRequestHandler, HTTPServer
from xml.sax.saxutils import escape

REGISTER = os.path.join(os.path.dirname(os.path.abspath(__file__)), "register.txt")
ENVELOPE = ('<env:Envelope xmlns:env="http://schemas.xmlsoap.org/soap/envelope/"><env:Header/>'
            '<env:Body>{}</env:Body></env:Envelope>')


def lookup(country, number):
    with open(REGISTER, encoding="utf-8") as register:
        for line in register:
            fields = line.rstrip("\n").split(";")
            if len(fields) == 4 and fields[0] == country and fields[1] == number:
                return fields[2], fields[3]
    return None


class Handler(BaseHTTPRequestHandler):
    def do_POST(self):
        body = self.rfile.read(int(self.headers.get("Content-Length", 0))).decode("utf-8")
        field = lambda name: (re.search(r"<(?:\w+:)?%s>\s*([^<]*?)\s*</" % name, body) or [None, ""])[1]
        country, number = field("countryCode"), field("vatNumber")
        if not re.fullmatch(r"[A-Za-z]{2}", country):
            self.answer(500, '<env:Fault><faultcode>env:Server</faultcode>'
                             '<faultstring>INVALID_INPUT</faultstring></env:Fault>')
            return
        found = lookup(country, number)
        name, address = found or ("---", "---")
        self.answer(200, '<ns2:checkVatResponse xmlns:ns2="urn:ec.europa.eu:taxud:vies:services:checkVat:types">'
                         '<ns2:countryCode>{}</ns2:countryCode><ns2:vatNumber>{}</ns2:vatNumber>'
                         '<ns2:requestDate>{}</ns2:requestDate><ns2:valid>{}</ns2:valid>'
                         '<ns2:name>{}</ns2:name><ns2:address>{}</ns2:address></ns2:checkVatResponse>'
                         .format(escape(country), escape(number), datetime.date.today().isoformat(),
                                 "true" if found else "false", escape(name), escape(address)))

    def answer(self, status, content):
        data = ENVELOPE.format(content).encode("utf-8")
        self.send_response(status)
        self.send_header("Content-Type", "text/xml;charset=UTF-8")
        self.send_header("Content-Length", str(len(data)))
        self.end_headers()
        self.wfile.write(data)


if __name__ == "__main__":
    HTTPServer(("127.0.0.1", int(sys.argv[1])), Handler).serve_forever()
