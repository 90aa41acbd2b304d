#!/usr/bin/env python3
"""Stand-in for the outside data servers the programs reach, served on 127.0.0.1 only:
the data dump servers (systemsPopulated.json.gz, EDSM's layout, and galaxy_stations.json.gz,
Spansh's layout) and two routes of the online star database (EDSM's api-v1/system and
api-system-v1/estimated-value). Everything is built at start from systems.json beside this file
(a handful of systems in galaxy_stations' layout); nothing is fetched from outside.

    python3 stubs/dumpserver/dumpserver.py [--port 8642] [--data stubs/dumpserver/systems.json]

Dumps: any GET or HEAD path ending in /systemsPopulated.json.gz or /galaxy_stations.json.gz.
The dumps hold one JSON object per line inside a JSON array: "[" alone on the first line, one
system per line ending in "," (the last without), "]" alone on the last line.
"""
import argparse, gzip, json, os, sys, zlib
from datetime import datetime, timezone
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer
from urllib.parse import urlparse, parse_qs

# Rough first-discovery scan values by body sub type (for estimated-value).
BODY_VALUES = {"Earth-like world": 270000, "Water world": 100000, "Ammonia world": 140000,
               "High metal content world": 9600, "Metal-rich body": 21000,
               "Class I gas giant": 3800, "Class II gas giant": 28000}
MAPPED_FACTOR = 3.3


def dump_lines(objects):
    body = ",\n".join(json.dumps(o, separators=(",", ":")) for o in objects)
    return ("[\n" + body + "\n]\n").encode("utf-8")


def edsm_date(spansh_date):
    return spansh_date.replace("+00", "").strip()


def to_systems_populated(s):
    """One system of galaxy_stations' layout in systemsPopulated's (EDSM) layout."""
    out = {"id": zlib.crc32(s["name"].encode()) % 10**8, "id64": s["id64"], "name": s["name"], "coords": s["coords"],
           "allegiance": s.get("allegiance"), "government": s.get("government"),
           "state": s.get("state", "None"), "economy": s.get("primaryEconomy"),
           "security": s.get("security"), "population": s.get("population", 0)}
    if s.get("controllingFaction"):
        out["controllingFaction"] = s["controllingFaction"]
    out["factions"] = [{"id": f["id"], "name": f["name"], "allegiance": f["allegiance"], "government": f["government"],
                        "influence": f["influence"], "state": f["state"], "isPlayer": False, "lastUpdate": f["lastUpdate"]}
                       for f in s.get("factions", [])]
    out["date"] = edsm_date(s["date"])
    return out


def estimated_value(s):
    bodies = []
    for b in s.get("bodies", []):
        v = BODY_VALUES.get(b.get("subType"), 500)
        bodies.append({"bodyId": b["bodyId"], "bodyName": b["name"], "distance": b.get("distanceToArrival", 0),
                       "valueMax": int(v * MAPPED_FACTOR)})
    total = sum(BODY_VALUES.get(b.get("subType"), 500) for b in s.get("bodies", []))
    return {"id": zlib.crc32(s["name"].encode()) % 10**8, "id64": s["id64"], "name": s["name"],
            "estimatedValue": total, "estimatedValueMapped": int(total * MAPPED_FACTOR),
            "valuableBodies": sorted([b for b in bodies if b["valueMax"] > 10000], key=lambda b: -b["valueMax"])}


class Handler(BaseHTTPRequestHandler):
    server_version = "VELRELIN-stub/1.0"

    def send_body(self, code, ctype, data, head_only):
        self.send_response(code)
        self.send_header("Content-Type", ctype)
        self.send_header("Content-Length", str(len(data)))
        self.send_header("Last-Modified", self.server.built)
        self.end_headers()
        if not head_only:
            self.wfile.write(data)

    def route(self, head_only):
        url = urlparse(self.path)
        q = {k: v[0] for k, v in parse_qs(url.query).items()}
        name = os.path.basename(url.path)
        if name in self.server.dumps:
            return self.send_body(200, "application/gzip", self.server.dumps[name], head_only)
        if url.path.rstrip("/").endswith("api-v1/system"):
            s = self.server.by_name.get(q.get("systemName", "").lower())
            if s is None:
                out = []
            else:
                out = {"name": s["name"]}
                if q.get("showCoordinates") == "1":
                    out["coords"] = s["coords"]
            return self.send_body(200, "application/json", json.dumps(out).encode(), head_only)
        if url.path.rstrip("/").endswith("api-system-v1/estimated-value"):
            s = self.server.by_name.get(q.get("systemName", "").lower())
            out = [] if s is None else estimated_value(s)
            return self.send_body(200, "application/json", json.dumps(out).encode(), head_only)
        self.send_body(404, "text/plain", b"not found\n", head_only)

    def do_GET(self):
        self.route(False)

    def do_HEAD(self):
        self.route(True)

    def log_message(self, fmt, *args):
        sys.stderr.write("dumpserver: " + (fmt % args) + "\n")


def main():
    here = os.path.dirname(os.path.abspath(__file__))
    ap = argparse.ArgumentParser()
    ap.add_argument("--port", type=int, default=8642)
    ap.add_argument("--data", default=os.path.join(here, "systems.json"))
    a = ap.parse_args()
    with open(a.data, encoding="utf-8") as f:
        systems = json.load(f)
    srv = ThreadingHTTPServer(("127.0.0.1", a.port), Handler)
    srv.dumps = {"galaxy_stations.json.gz": gzip.compress(dump_lines(systems)),
                 "systemsPopulated.json.gz": gzip.compress(dump_lines([to_systems_populated(s) for s in systems]))}
    srv.by_name = {s["name"].lower(): s for s in systems}
    srv.built = datetime.now(timezone.utc).strftime("%a, %d %b %Y %H:%M:%S GMT")
    sys.stderr.write("dumpserver: serving %d systems on http://127.0.0.1:%d/\n" % (len(systems), a.port))
    srv.serve_forever()


if __name__ == "__main__":
    main()
