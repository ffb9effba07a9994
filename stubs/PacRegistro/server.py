#!/usr/bin/env python3
# Stand-in for the PAC's issuer registration service (SOAP 1.1, contract "Clientes", namespace
# http://Ecodex.WS.Model/2011/CFDI) that xFEC670211's clients call through App.config's endpoints.
# It registers an issuer (Registrar), answers the certificate token (TokenCertificado) and the
# account status (EstatusCuenta) of a registered issuer from what it stored, and refuses an
# unknown one with a FallaSesion fault. Registrations are kept in a JSON file.
import json, os, sys, uuid, datetime, threading
from http.server import ThreadingHTTPServer, BaseHTTPRequestHandler
from xml.etree import ElementTree as ET
from xml.sax.saxutils import escape

NS = "http://Ecodex.WS.Model/2011/CFDI"
SOAP = "http://schemas.xmlsoap.org/soap/envelope/"
STATE = os.environ.get("EFACTURAS_PACREG_STATE", "/tmp/efacturas/pacregistro.json")
lock = threading.Lock()


def load():
    try:
        with open(STATE) as f:
            return json.load(f)
    except (OSError, ValueError):
        return {}


def save(issuers):
    os.makedirs(os.path.dirname(STATE), exist_ok=True)
    with open(STATE, "w") as f:
        json.dump(issuers, f)


def text(node, name):
    child = node.find("{%s}%s" % (NS, name)) if node is not None else None
    return (child.text or "").strip() if child is not None else ""


def envelope(body):
    return ('<s:Envelope xmlns:s="%s"><s:Body>%s</s:Body></s:Envelope>' % (SOAP, body)).encode()


def fault(kind, rfc, number, description):
    detail = ('<%s xmlns="%s"><RFC>%s</RFC><Numero>%d</Numero><Descripcion>%s</Descripcion></%s>'
              % (kind, NS, escape(rfc), number, escape(description), kind))
    if kind == "FallaSesion":
        detail = ('<FallaSesion xmlns="%s"><RFC>%s</RFC><Estatus>%d</Estatus><Descripcion>%s</Descripcion></FallaSesion>'
                  % (NS, escape(rfc), number, escape(description)))
    return envelope('<s:Fault><faultcode>s:Client</faultcode><faultstring xml:lang="es-MX">%s</faultstring>'
                    '<detail>%s</detail></s:Fault>' % (escape(description), detail))


def clave(issuer):
    return ("<UUID>%s</UUID><FechaCreacion>%s</FechaCreacion><FechaExpiracion>%s</FechaExpiracion>"
            % (issuer["token"], issuer["created"], issuer["expires"]))


def registrar(body):
    req = body.find("{%s}SolicitudRegistroCliente" % NS)
    emisor = req.find("{%s}Emisor" % NS) if req is not None else None
    rfc = text(emisor, "RFC").upper()
    if not rfc or not text(emisor, "RazonSocial") or not text(emisor, "CorreoElectronico"):
        return 500, fault("FallaValidacion", rfc, 101, "El RFC, la razón social y el correo del emisor son obligatorios.")
    with lock:
        issuers = load()
        issuer = issuers.get(rfc)
        if issuer is None:
            now = datetime.datetime.now().replace(microsecond=0)
            issuer = {"id": len(issuers) + 1, "razonSocial": text(emisor, "RazonSocial"),
                      "correo": text(emisor, "CorreoElectronico"), "integrador": text(req, "Integrador"),
                      "token": str(uuid.uuid4()), "created": now.isoformat(),
                      "expires": (now + datetime.timedelta(days=30)).isoformat()}
            issuers[rfc] = issuer
            save(issuers)
    return 200, envelope('<Respuesta xmlns="%s"><Emisor>%d</Emisor><Estatus>0</Estatus><ClaveCertificado>%s</ClaveCertificado></Respuesta>'
                         % (NS, issuer["id"], clave(issuer)))


def registered(rfc):
    return load().get(rfc.upper()) if rfc else None


def token(body):
    req = body.find("{%s}SolicitudTokenCertificado" % NS)
    rfc = text(req, "RFC")
    issuer = registered(rfc)
    if issuer is None:
        return 500, fault("FallaSesion", rfc, 401, "El emisor %s no está registrado." % rfc)
    return 200, envelope('<ClaveCertificado xmlns="%s">%s</ClaveCertificado>' % (NS, clave(issuer)))


def estatus(body):
    req = body.find("{%s}SolicitudEstatusCuenta" % NS)
    rfc = text(req, "RFC")
    issuer = registered(rfc)
    if issuer is None:
        return 500, fault("FallaSesion", rfc, 401, "El emisor %s no está registrado." % rfc)
    return 200, envelope('<RespuestaEstatusCuenta xmlns="%s"><Estatus><RFC>%s</RFC><Codigo>%d</Codigo><Estatus>Registrado</Estatus></Estatus>'
                         '<ListaCertificados/><TransaccionID>%s</TransaccionID></RespuestaEstatusCuenta>'
                         % (NS, escape(rfc.upper()), issuer["id"], text(req, "TransaccionID") or "0"))


ACTIONS = {"Registrar": registrar, "TokenCertificado": token, "EstatusCuenta": estatus}


class Handler(BaseHTTPRequestHandler):
    protocol_version = "HTTP/1.1"

    def do_POST(self):
        data = self.rfile.read(int(self.headers.get("Content-Length", 0)))
        action = self.headers.get("SOAPAction", "").strip('"').rsplit("/", 1)[-1]
        try:
            body = ET.fromstring(data).find("{%s}Body" % SOAP)
            status, reply = ACTIONS[action](body)
        except (KeyError, ET.ParseError, AttributeError):
            status, reply = 500, fault("FallaServicio", "", 500, "Solicitud no válida.")
        self.send_response(status)
        self.send_header("Content-Type", "text/xml; charset=utf-8")
        self.send_header("Content-Length", str(len(reply)))
        self.send_header("Connection", "close")
        self.end_headers()
        self.wfile.write(reply)
        self.close_connection = True

    def log_message(self, *args):
        pass


if __name__ == "__main__":
    ThreadingHTTPServer(("127.0.0.1", int(sys.argv[1]) if len(sys.argv) > 1 else 2527), Handler).serve_forever()
