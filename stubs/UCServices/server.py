#!/usr/bin/env python3
# Stand-in for the maker's web services, which can't be had: it answers the program's SOAP
# clients on this machine. Requests, feedback, error and bug reports are stored as JSON lines in
# the store folder; file versions, currency rates and the online items are read from data.json,
# the update check's version text and the update's placeholder setup (a GET of the file name)
# from its versions and downloads.
# Usage: python3 server.py [port] [store folder] [data file]   (port 8731 by default, as in the settings)
import datetime, json, os, sys
import xml.etree.ElementTree as ET
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer
from xml.sax.saxutils import escape

SOAP = 'http://schemas.xmlsoap.org/soap/envelope/'
HERE = os.path.dirname(os.path.abspath(__file__))
DATA = json.load(open(sys.argv[3] if len(sys.argv) > 3 else os.path.join(HERE, 'data.json')))
STORED = ('PerformRequest', 'SendFeedback', 'SendErrorReport', 'SendBugReport')
# The XML namespace of each result type's fields, as the client classes declare it.
TYPES = {'Themes': ('ThemeSearchResult', 'http://online.toolsuite.example/',
                    ['Name', 'Path', 'Description', 'DisplayPic', 'FileSize']),
         'ReportTemplates': ('ReportTemplateSearchResult', 'http://online.calcworks.example/',
                             ['Name', 'Path', 'Description', 'DisplayPic', 'FileSize']),
         'Plugins': ('PluginSearchResult', 'http://online.calcworks.example/',
                     ['Name', 'Path', 'DisplayPic', 'Description', 'Type', 'FileSize'])}


def store(folder, op, args):
    os.makedirs(folder, exist_ok=True)
    args = dict(args, received=datetime.datetime.now(datetime.timezone.utc).isoformat())
    with open(os.path.join(folder, op + '.jsonl'), 'a', encoding='utf-8') as f:
        f.write(json.dumps(args) + '\n')
    return 'true'


def search(kind, args):
    items = DATA[kind.lower()]
    term = args.get('searchTerm', '').lower()
    items = [i for i in items if term in i['Name'].lower() or term in i['Description'].lower()]
    if args.get('pluginType', 'All') != 'All':
        items = [i for i in items if i['Type'] == args['pluginType']]
    sort = args.get('sortStyle', 'NameAscending')
    key = {'Name': 'Name', 'Description': 'Description', 'Date': 'Date', 'Type': 'Type'}[
        sort.replace('Ascending', '').replace('Descending', '')]
    items = sorted(items, key=lambda i: i.get(key, '').lower(), reverse=sort.endswith('Descending'))
    name, ns, fields = TYPES[kind]
    return ''.join('<%s>%s</%s>' % (name, ''.join('<%s xmlns="%s">%s</%s>' % (
        f, ns, escape(str(i.get(f, ''))), f) for f in fields), name) for i in items)


def answer(op, args, folder):
    if op in STORED:
        return store(folder, op, args)
    if op == 'ReturnVersion':
        return escape(DATA['versions'][args['file']])
    if op == 'ConversionRate':
        rates = DATA['rates']
        return repr(rates[args['ToCurrency']] / rates[args['FromCurrency']])
    for prefix in ('Search', 'GetAll'):
        if op.startswith(prefix) and op[len(prefix):] in TYPES:
            return search(op[len(prefix):], args)
    raise KeyError(op)


class Handler(BaseHTTPRequestHandler):
    def do_POST(self):
        body = self.rfile.read(int(self.headers.get('Content-Length', 0)))
        call = ET.fromstring(body).find('{%s}Body' % SOAP)[0]
        ns, op = call.tag[1:].split('}')
        args = {c.tag.split('}')[-1]: (c.text or '') for c in call}
        try:
            result = '<%sResponse xmlns="%s"><%sResult>%s</%sResult></%sResponse>' % (
                op, ns, op, answer(op, args, self.server.folder), op, op)
            status = 200
        except Exception as ex:
            result = '<soap:Fault><faultcode>soap:Server</faultcode><faultstring>%s</faultstring></soap:Fault>' % escape(
                '%s: %s' % (type(ex).__name__, ex))
            status = 500
        reply = ('<?xml version="1.0" encoding="utf-8"?><soap:Envelope xmlns:soap="%s"><soap:Body>%s'
                 '</soap:Body></soap:Envelope>' % (SOAP, result)).encode('utf-8')
        self.send_response(status)
        self.send_header('Content-Type', 'text/xml; charset=utf-8')
        self.send_header('Content-Length', str(len(reply)))
        self.end_headers()
        self.wfile.write(reply)

    def do_GET(self):
        name = self.path.rsplit('/', 1)[-1]
        files = dict(DATA['versions'], **DATA['downloads'])
        if name not in files:
            return self.send_error(404)
        reply = files[name].encode('utf-8')
        self.send_response(200)
        self.send_header('Content-Type', 'text/plain; charset=utf-8' if name in DATA['versions'] else 'application/octet-stream')
        self.send_header('Content-Length', str(len(reply)))
        self.end_headers()
        self.wfile.write(reply)


def main():
    port = int(sys.argv[1]) if len(sys.argv) > 1 else 8731
    server = ThreadingHTTPServer(('localhost', port), Handler)
    server.folder = sys.argv[2] if len(sys.argv) > 2 else os.path.join(HERE, 'store')
    print('Web service stand-in on http://localhost:%d/, storing in %s' % (server.server_address[1], server.folder), flush=True)
    server.serve_forever()


if __name__ == '__main__':
    main()
