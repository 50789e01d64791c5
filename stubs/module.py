#!/usr/bin/env python3
"""Stand-in for the transducer module (a device): not the module's firmware, only a plain
simulation so that the suite's programs can run on this machine.

It listens on 127.0.0.1 at the ports the programs use:
  5555  SOAP 1.1 (RPC/encoded), the MXCommon and MSXE371x services
  8989  data server: auto refresh frames while an auto refresh runs
  6363  event server: ioDriver events
and answers from its own simulated state (transducer types, counter, external temperature,
calibration run, wiring) and the requests it gets.

    python3 stubs/module.py [--temperature 25.0] [--channels 4] [--open-channel N] ...
"""
import argparse
import base64
import math
import os
import socket
import socketserver
import struct
import threading
import time
import xml.etree.ElementTree as ET
from http.server import BaseHTTPRequestHandler, ThreadingHTTPServer

HOST = "127.0.0.1"
SOAP_PORT, DATA_PORT, EVENT_PORT = 5555, 8989, 6363
MXCOMMON_NS = "http://tempuri.org/MXCommon.xsd"
MSXE371X_NS = "http://tempuri.org/MSXE371x.xsd"
EPERM, EIO, EBUSY, EINVAL = 1, 5, 16, 22
FULL_SCALE = 16777215          # 24-bit digital value
REFRESH_HZ = 50                # auto refresh rate
CALIBRATION_POLLS = 40         # polls a step that does not wait lasts


class ModuleError(Exception):
    def __init__(self, errno):
        Exception.__init__(self, os.strerror(errno))
        self.errno = errno


def stamp():
    now = time.time()
    return int(now), int((now - int(now)) * 1000000)


def float_bits(value):
    return struct.unpack("<I", struct.pack("<f", value))[0]


class Module:
    """The module's state; every request is served under one lock."""

    def __init__(self, args):
        self.lock = threading.Lock()
        self.args = args
        self.channels = args.channels
        self.module_type = "1-TransducerModule-%d-0-0" % self.channels
        # selection index, name, calibration status, calibrated channels, type, frequency (Hz),
        # impedance (Ohm), Veff (V), sensibility (mV/V/mm), range (+/- mm)
        self.types = [
            [1, "LVDT 2 mm", 0, 0, 1, 5000, 100, 3.5, 100.0, 2.0],
            [2, "Half bridge 5 mm", 0, 0, 2, 10000, 200, 3.0, 60.0, 5.0],
            [3, "LVDT 10 mm", 0, 0, 1, 2500, 150, 3.5, 30.0, 10.0],
        ][:args.types]
        self.temperature = None   # sensor, format, gain, frequency while initialised
        self.counter = None       # mode, option while initialised
        self.counter_value = 0
        self.compare = None       # value, mode, synchro trigger while enabled
        self.refresh = None       # auto refresh settings while running
        self.primary_ready = False
        self.calibration = None   # run: transducer, channel, status, polls, result
        self.calibrated = []      # (selection index, channel mask) of runs not saved yet
        self.status_polls = 0

    # Simulated sensors -------------------------------------------------------------------

    def position(self, channel, transducer_range):
        """A transducer moving slowly within its range; each channel has its own phase."""
        return 0.8 * transducer_range * math.sin(time.time() * 0.5 + channel)

    def digital(self, value, half_scale):
        value = max(-half_scale, min(half_scale, value))
        return int(round((value + half_scale) / (2 * half_scale) * FULL_SCALE))

    def temperature_value(self):
        sensor, fmt = self.temperature[0], self.temperature[1]
        celsius = self.args.temperature
        if fmt == 0:
            # Resistance of a platinum sensor (R0 = sensor) at that temperature, in mOhm.
            ohm = sensor * (1 + 3.9083e-3 * celsius - 5.775e-7 * celsius * celsius)
            return int(round(ohm * 1000))
        return float_bits(celsius if fmt == 1 else celsius * 9 / 5 + 32)

    def find_type(self, selection):
        for entry in self.types:
            if entry[0] == selection:
                return entry
        raise ModuleError(EINVAL)

    # Auto refresh ------------------------------------------------------------------------

    def refresh_counter(self):
        return int((time.time() - self.refresh["start"]) * REFRESH_HZ)

    def channel_value(self, channel):
        r = self.refresh
        mm = self.position(channel, r["range"])
        if r["format"] & 2:
            return float_bits(-mm if r["format"] & 4 else mm)
        return self.digital(mm, r["range"])

    def frame(self):
        """One data server frame: [time stamp 8] counter 4 [temperature 4] [counter 4] channels."""
        r = self.refresh
        fmt = r["format"]
        data = b""
        if fmt & 1:
            data += struct.pack("<II", *stamp())
        data += struct.pack("<I", self.refresh_counter() & 0xFFFFFFFF)
        if fmt & 8:
            data += struct.pack("<I", self.temperature_value() if self.temperature else 0)
        if fmt & 16:
            data += struct.pack("<I", self.counter_value)
        for channel in range(8):
            if r["mask"] & (1 << channel):
                data += struct.pack("<I", self.channel_value(channel))
        return data

    # Calibration -------------------------------------------------------------------------

    def calibration_poll(self):
        run = self.calibration
        if run is None:
            return 0, 0, 0
        status = run["status"]
        if status in (1, 3, 5, 7):
            run["polls"] += 1
            if run["polls"] >= CALIBRATION_POLLS:
                run["polls"] = 0
                run["status"] = status + 1
                if status == 7:
                    run["result"] = 0
                    self.calibrated.append((run["selection"], run["mask"]))
        channel = run["channel"] if run["channel"] != 255 else 0
        if status in (1, 7):
            value = self.digital(1.9 + 0.01 * math.sin(time.time() * 7), 2.8)
        elif status in (2, 3):
            value = self.digital(0.002 * math.sin(time.time() * 3), run["range"])
        elif status in (4, 5, 6):
            value = self.digital(run["position"] + 0.002 * math.sin(time.time() * 3), run["range"])
        else:
            value = run["result"]
        return status, channel, value

    def table_bytes(self):
        for selection, mask in self.calibrated:
            entry = self.find_type(selection)
            entry[2], entry[3] = 1, entry[3] | mask
        self.calibrated = []
        lines = [";".join(str(v) for v in entry) for entry in self.types]
        return ("\n".join(lines) + "\n").encode("ascii")

    # Wiring ------------------------------------------------------------------------------

    def check_channel(self, channel):
        if channel >= self.channels:
            raise ModuleError(EINVAL)

    def call(self, op, p):
        """Runs one operation; returns the output parts (name, kind, value) after the result."""
        a = self.args
        if op == "GetModuleType":
            return [("sModuleType", "bytes", self.module_type.encode("ascii").ljust(256, b"\0"))]
        if op == "Strerror":
            return [("sArray", "bytes", os.strerror(int(p["iErrno"])).encode("ascii").ljust(256, b"\0"))]
        if op == "TransducerGetNbrOfType":
            return [("ulValue", "ulong", len(self.types))]
        if op == "TransducerGetTypeInformation":
            index = int(p["ulIndex"])
            if index >= len(self.types):
                raise ModuleError(EINVAL)
            if index == a.unreadable_type:
                raise ModuleError(EIO)
            t = self.types[index]
            names = ["ulTransducerSelectionIndex", "pcName", "ulCalibrationStatus", "ulCalibratedChannels",
                     "ulType", "ulFrequency", "ulImpedance", "dVeff", "dSensibility", "dRange"]
            kinds = ["ulong", "bytes"] + ["ulong"] * 5 + ["double"] * 3
            values = list(t)
            values[1] = t[1].encode("ascii").ljust(256, b"\0")
            return list(zip(names, kinds, values))
        if op == "TransducerInitAndStartAutoRefresh":
            if self.refresh is not None:
                raise ModuleError(EBUSY)
            entry = self.find_type(int(p["ulTransducerSelection"]))
            mask = int(p["ulChannelMask"])
            if mask == 0 or mask >> self.channels:
                raise ModuleError(EINVAL)
            self.refresh = {"start": time.time(), "transducer": entry[0], "mask": mask, "range": entry[9],
                            "format": int(p["ulDataFormat"]), "average": (int(p["ulAverageMode"]), int(p["ulAverageValue"])),
                            "trigger": (int(p["ulTriggerMask"]), int(p["ulTriggerMode"]), int(p["ulHardwareTriggerEdge"]),
                                        int(p["ulHardwareTriggerCount"]), int(p["ulByTriggerNbrOfSeqToAcquire"]))}
            return []
        if op == "TransducerGetAllAutoRefreshValues":
            if self.refresh is None:
                raise ModuleError(EPERM)
            values = [self.channel_value(c) if self.refresh["mask"] & (1 << c) else 0 for c in range(8)]
            high, low = stamp()
            temperature = self.temperature_value() if self.temperature else 0
            return [("ulAutoRefreshCounter", "ulong", self.refresh_counter()), ("ulTransducersValue", "ulongs", values),
                    ("ulTimeStampLow", "ulong", low), ("ulTimeStampHigh", "ulong", high),
                    ("ulIncCounter", "ulong", self.counter_value), ("ulExternalTemperature", "ulong", temperature)]
        if op == "TransducerStopAndReleaseAutoRefresh":
            if self.refresh is None:
                raise ModuleError(EPERM)
            self.refresh = None
            return []
        if op == "TransducerInitPrimaryConnectionTest":
            self.primary_ready = True
            return []
        if op in ("TransducerTestPrimaryConnection", "TransducerTestPrimaryShortCircuit", "TransducerRearmPrimary"):
            if not self.primary_ready:
                raise ModuleError(EPERM)
            if op == "TransducerTestPrimaryConnection":
                return [("ulValue", "ulong", 0 if a.primary_open else 1)]
            return [("ulValue", "ulong", 0 if a.primary_short else 1)]
        if op in ("TransducerTestSecondaryConnection", "TransducerTestSecondaryShortCircuit"):
            channel = int(p["ulChannel"])
            self.check_channel(channel)
            faulty = a.open_channel if op == "TransducerTestSecondaryConnection" else a.short_channel
            return [("ulValue", "ulong", 0 if channel in faulty else 1)]
        if op == "IncCounterInit":
            mode = int(p["ulCounterMode"])
            if mode not in (0, 1, 2, 4):
                raise ModuleError(EINVAL)
            self.counter = (mode, int(p["ulCounterOption"]))
            return []
        if op.startswith("IncCounter") and self.counter is None:
            raise ModuleError(EPERM)
        if op == "IncCounterRelease":
            self.counter = self.compare = None
            return []
        if op == "IncCounterRead32BitValue":
            high, low = stamp()
            return [("ulValue", "ulong", self.counter_value), ("ulTimeStampLow", "ulong", low),
                    ("ulTimeStampHigh", "ulong", high)]
        if op == "IncCounterWrite32BitValue":
            self.counter_value = int(p["ulCounterValue"]) & 0xFFFFFFFF
            return []
        if op == "IncCounterClear":
            self.counter_value = 0
            return []
        if op == "IncCounterInitAndEnableCompareLogic":
            value = int(p["ulValue"])
            if self.compare is not None:
                raise ModuleError(EBUSY)
            if value > 0xFFFFFFFF or int(p["ulMode"]) not in (0, 1):
                raise ModuleError(EINVAL)
            self.compare = (value, int(p["ulMode"]), int(p["ulSynchroTrigger"]))
            return []
        if op == "IncCounterDisableAndReleaseCompareLogic":
            if self.compare is None:
                raise ModuleError(EPERM)
            self.compare = None
            return []
        if op == "ExternalTemperatureInit":
            sensor = int(p["ulConnectedTempSensor"])
            if sensor not in (100, 200, 500, 1000) or int(p["ulConvertMode"]) > 2:
                raise ModuleError(EINVAL)
            self.temperature = (sensor, int(p["ulConvertMode"]), int(p["ulGainSelection"]), int(p["ulFrequencySelection"]))
            return []
        if op in ("ExternalTemperatureRead", "ExternalTemperatureRelease") and self.temperature is None:
            raise ModuleError(EPERM)
        if op == "ExternalTemperatureRead":
            high, low = stamp()
            return [("ulValue", "ulong", self.temperature_value()), ("ulTimeStampHigh", "ulong", high),
                    ("ulTimeStampLow", "ulong", low)]
        if op == "ExternalTemperatureRelease":
            self.temperature = None
            return []
        if op == "CalibrationStart":
            if self.calibration is not None and self.calibration["status"] != 8:
                raise ModuleError(EBUSY)
            entry = self.find_type(int(p["ulTransducerIndex"]))
            channel = int(p["ulChannel"])
            if channel != 255:
                self.check_channel(channel)
            mask = (1 << self.channels) - 1 if channel == 255 else 1 << channel
            self.calibration = {"selection": entry[0], "range": entry[9], "position": float(p["dPosition"]),
                                "channel": channel, "mask": mask, "status": 1, "polls": 0, "result": 0}
            return []
        if op == "CalibrationGetCurrentStatus":
            self.status_polls += 1
            if self.status_polls == a.failed_status_poll:
                raise ModuleError(EIO)
            status, channel, value = self.calibration_poll()
            return [("ulStatus", "ulong", status), ("ulChannel", "ulong", channel), ("ulDigitalValue", "ulong", value)]
        if op == "CalibrationNextStep":
            if self.calibration is None or self.calibration["status"] not in (2, 4, 6):
                raise ModuleError(EPERM)
            self.calibration["status"] += 1
            return []
        if op == "CalibrationBreak":
            if self.calibration is None or self.calibration["status"] == 8:
                raise ModuleError(EPERM)
            self.calibration.update(status=8, result=1)
            return []
        if op == "DataBaseSaveTransducers":
            return [("sArray", "bytes", self.table_bytes())]
        raise KeyError(op)


# Operations whose result is an Integer with syserrno after it; the others answer a DefaultResponse.
INTEGER_RESULT = {
    "TransducerInitAndStartAutoRefresh", "TransducerStopAndReleaseAutoRefresh", "TransducerInitPrimaryConnectionTest",
    "IncCounterInit", "IncCounterRelease", "IncCounterWrite32BitValue", "IncCounterClear",
    "IncCounterInitAndEnableCompareLogic", "IncCounterDisableAndReleaseCompareLogic", "ExternalTemperatureInit",
    "ExternalTemperatureRelease", "CalibrationStart", "CalibrationNextStep", "CalibrationBreak"}


def part(name, kind, value):
    if kind == "ulong":
        return '<%s xsi:type="xsd:unsignedLong">%d</%s>' % (name, value, name)
    if kind == "int":
        return '<%s xsi:type="xsd:int">%d</%s>' % (name, value, name)
    if kind == "double":
        return '<%s xsi:type="xsd:double">%r</%s>' % (name, float(value), name)
    if kind == "bytes":
        return '<%s xsi:type="SOAP-ENC:base64">%s</%s>' % (name, base64.b64encode(value).decode(), name)
    items = "".join('<item xsi:type="xsd:unsignedLong">%d</item>' % v for v in value)
    return ('<%s xsi:type="SOAP-ENC:Array" SOAP-ENC:arrayType="xsd:unsignedLong[%d]">%s</%s>'
            % (name, len(value), items, name))


def envelope(ns, op, parts):
    return ('<?xml version="1.0" encoding="UTF-8"?>'
            '<SOAP-ENV:Envelope xmlns:SOAP-ENV="http://schemas.xmlsoap.org/soap/envelope/" '
            'xmlns:SOAP-ENC="http://schemas.xmlsoap.org/soap/encoding/" '
            'xmlns:xsi="http://www.w3.org/2001/XMLSchema-instance" xmlns:xsd="http://www.w3.org/2001/XMLSchema" '
            'xmlns:ns="%s" SOAP-ENV:encodingStyle="http://schemas.xmlsoap.org/soap/encoding/">'
            '<SOAP-ENV:Body><ns:%sResponse>%s</ns:%sResponse></SOAP-ENV:Body></SOAP-ENV:Envelope>'
            % (ns, op, "".join(parts), op))


class SoapHandler(BaseHTTPRequestHandler):
    protocol_version = "HTTP/1.1"

    def do_POST(self):
        body = self.rfile.read(int(self.headers.get("Content-Length", 0)))
        request = ET.fromstring(body)
        call = next(iter(next(e for e in request if e.tag.endswith("}Body"))))
        ns, op = call.tag[1:].split("}")
        params = {child.tag.split("}")[-1]: child.text for child in call}
        module = self.server.module
        errno = 0
        try:
            with module.lock:
                outputs = module.call(op, params)
        except ModuleError as error:
            errno, outputs = error.errno, []
        except KeyError:
            self.send_error(500, "unknown operation " + op)
            return
        code = -1 if errno else 0
        if op in INTEGER_RESULT:
            parts = [part("iReturnValue", "int", code), part("syserrno", "int", errno)]
        else:
            parts = ['<sResponse xsi:type="ns:DefaultResponse"><iReturnValue xsi:type="xsd:int">%d</iReturnValue>'
                     '<syserrno xsi:type="xsd:int">%d</syserrno></sResponse>' % (code, errno)]
            parts += [part(*o) for o in outputs] if not errno else []
        reply = envelope(ns, op, parts).encode("utf-8")
        self.send_response(200)
        self.send_header("Content-Type", "text/xml; charset=utf-8")
        self.send_header("Content-Length", str(len(reply)))
        self.end_headers()
        self.wfile.write(reply)

    def log_message(self, *args):
        pass


class StreamServer(socketserver.ThreadingTCPServer):
    allow_reuse_address = True
    daemon_threads = True


class DataHandler(socketserver.BaseRequestHandler):
    """Sends the auto refresh frames to the client while an auto refresh runs."""

    def handle(self):
        module = self.server.module
        self.request.settimeout(1.0 / REFRESH_HZ)
        while True:
            try:
                if self.request.recv(1) == b"":
                    return
            except socket.timeout:
                pass
            with module.lock:
                data = module.frame() if module.refresh else None
            if data:
                try:
                    self.request.sendall(data)
                except OSError:
                    return


class EventHandler(socketserver.BaseRequestHandler):
    """Sends an ioDriver event each second: format 0, length 2, kind 2, status (1: wiring OK).
    With --split-events each byte goes in a segment of its own, as a network may split a frame."""

    def handle(self):
        args = self.server.module.args
        self.request.setsockopt(socket.IPPROTO_TCP, socket.TCP_NODELAY, 1)
        while True:
            status = 0 if args.primary_open or args.primary_short or args.open_channel or args.short_channel else 1
            frame = bytes([0, 2, 2, status])
            try:
                for piece in ([frame[i:i + 1] for i in range(4)] if args.split_events else [frame]):
                    self.request.sendall(piece)
                    time.sleep(0.05 if args.split_events else 0)
            except OSError:
                return
            time.sleep(1)


def main():
    parser = argparse.ArgumentParser(description="Stand-in for the transducer module.")
    parser.add_argument("--temperature", type=float, default=25.0, help="external sensor temperature in C")
    parser.add_argument("--channels", type=int, default=4, help="number of analog channels")
    parser.add_argument("--types", type=int, default=3, help="number of transducer types configured (0 to 3)")
    parser.add_argument("--unreadable-type", type=int, default=-1, help="index of a transducer type whose record can't be read")
    parser.add_argument("--failed-status-poll", type=int, default=0, help="number of the calibration status poll that fails")
    parser.add_argument("--split-events", action="store_true", help="send each event byte in a segment of its own")
    parser.add_argument("--open-channel", type=int, action="append", default=[], help="secondary channel wired open")
    parser.add_argument("--short-channel", type=int, action="append", default=[], help="secondary channel short-circuited")
    parser.add_argument("--primary-open", action="store_true", help="primary line open")
    parser.add_argument("--primary-short", action="store_true", help="primary short circuit")
    module = Module(parser.parse_args())
    ThreadingHTTPServer.allow_reuse_address = True
    servers = [ThreadingHTTPServer((HOST, SOAP_PORT), SoapHandler),
               StreamServer((HOST, DATA_PORT), DataHandler), StreamServer((HOST, EVENT_PORT), EventHandler)]
    for server in servers:
        server.module = module
        threading.Thread(target=server.serve_forever, daemon=True).start()
    print("module stand-in listening on %s: %d %d %d" % (HOST, SOAP_PORT, DATA_PORT, EVENT_PORT), flush=True)
    try:
        while True:
            time.sleep(3600)
    except KeyboardInterrupt:
        pass


if __name__ == "__main__":
    main()
