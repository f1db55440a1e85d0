// Stands in for the matrix switcher unit, which is not here: plays the unit's side of the wire protocol
// (shared/reference/PROTOCOL.md) on 127.0.0.1 over TCP and, with --serial, on one end of a pty pair.
// Every reply is computed from one shared state; nothing is canned.
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using System.Text;
using System.Text.RegularExpressions;
using System.Threading;

namespace DeviceStandIn
{
    static class Program
    {
        static readonly Encoding Latin1 = Encoding.GetEncoding(28591);

        static void Main(string[] args)
        {
            string Arg(string name, string def) { int k = Array.IndexOf(args, name); return k >= 0 && k + 1 < args.Length ? args[k + 1] : def; }
            int port = int.Parse(Arg("--port", "1100"));
            if (port != 1100 && (port < 6000 || port > 6999)) { Console.Error.WriteLine("port must be 1100 or 6000-6999"); Environment.Exit(2); }
            var unit = new Unit(Arg("--model", "DALSAVEL-S32"), Arg("--version", "1.10.00"), port);
            string serial = Arg("--serial", null);
            if (serial != null)
            {
                var pty = new FileStream(serial, FileMode.Open, FileAccess.ReadWrite, FileShare.ReadWrite, 1);
                new Thread(() => Serve(unit, pty)) { IsBackground = true }.Start();
            }
            var listener = new TcpListener(IPAddress.Loopback, port);
            listener.Start();
            Console.WriteLine($"listening on 127.0.0.1:{port}" + (serial != null ? $" and {serial}" : ""));
            while (true)
            {
                var client = listener.AcceptTcpClient();
                new Thread(() => { using (client) Serve(unit, client.GetStream()); }) { IsBackground = true }.Start();
            }
        }

        // One line in (CR LF or LF), exactly one line out in one write; empty lines get nothing.
        static void Serve(Unit unit, Stream s)
        {
            var line = new List<byte>();
            var buf = new byte[1024];
            try
            {
                for (int n; (n = s.Read(buf, 0, buf.Length)) > 0;)
                    for (int k = 0; k < n; k++)
                    {
                        if (buf[k] != '\n') { if (buf[k] != '\r' && buf[k] != 0) line.Add(buf[k]); continue; }
                        string text = Latin1.GetString(line.ToArray()), reply = text == "" ? null : unit.Handle(text);
                        line.Clear();
                        if (reply == null) continue;
                        var b = Latin1.GetBytes(reply + "\r\n");
                        s.Write(b, 0, b.Length);
                        s.Flush();
                    }
            }
            catch (IOException) { }
        }
    }

    // One row of the state table: key (command minus @S/@G), scope, defaults, ranges, flags.
    // Scope: g global, l channel list, 1 index 1 only, i input, o output, I input board, O output board,
    // a output or audio-board parameter. Flags: gN = values per slot (set as o[,k],vals), bA.B = only on boards A, B.
    class Spec
    {
        public string Key; public char Scope; public int[] Def; public int[][] Range; public int Group; public int[] Boards;

        public Spec(string row)
        {
            var p = row.Split(' ');
            Key = p[0]; Scope = p[1][0];
            Def = p[2] == "-" ? new int[0] : p[2].Split('/').SelectMany(d => { var x = d.Split('*'); return Enumerable.Repeat(int.Parse(x[0]), x.Length > 1 ? int.Parse(x[1]) : 1); }).ToArray();
            Range = p[3].Split('/').Select(r => r.Split(new[] { ".." }, StringSplitOptions.None).Select(int.Parse).ToArray()).ToArray();
            Group = Def.Length;
            foreach (var f in p.Skip(4))
                if (f[0] == 'g') Group = int.Parse(f.Substring(1)); else Boards = f.Substring(1).Split('.').Select(int.Parse).ToArray();
        }

        public bool Ok(int j, int v) { var r = Range[Math.Min(j, Range.Length - 1)]; return v >= r[0] && v <= r[1]; }
    }

    class Unit
    {
        static readonly Dictionary<string, Spec> Specs = new[] {
            "DS g 1 0..1",
            // input settings, input picture, EDID
            "IQ i 1 0..1", "DT i 10 0..15", "HE i 1 0..2", "AG i 1/2 1..4 b4.104", "DU i 1 1..2 b4", "IG I 0 0..4 b104", "AW i 0 0..255",
            "PI i 0/0 -600..600", "SI i 0/0 -4095..4095", "AP i 0 0..7", "IC i 100*3 0..200", "IB i 100 0..200", "FL i 0 -5..15",
            "HU i 0 0..359", "ST i 100 0..200",
            "VF i 0 -1..45", "ED i 0 0..24", "EC i 1 1..64", "DI i 0 0..3", "SP i 0 0..7", "HZ i 0 0..7", "AF i 1/1/0*5 0..15",
            // output settings, picture and timing, multi-window, bitmap
            "EQ o 0 0..15", "DM o 0 0..15", "HM o 0 0..15", "MK o 1 1..15", "DO o 0 0..15", "DC o 0 0..15", "AM o 0 0..1",
            "FA o 0 0..15", "EN o 0 0..15", "UY o 4 4..60", "BO o 0 0..15", "DF o 0 0..15 b107", "OG O 1 0..15 b107",
            "GO o 1/2 1..4 b107", "LO a 0 0..255", "AS a 0 0..699",
            "OC o 100*3 0..200", "OB o 100 0..200", "GM o 10 1..30", "OT o 1/25 0..1/0..255", "OA o 0/0/1000/1000/0*8 -9999..9999",
            "VW o 1*4 0..255", "ES o 0 0..255", "IM o 0 0..255", "OP o 0/0/10000/10000 0..10000", "WA o 0 0..255",
            "QP o 0/0/10000/10000 0..10000", "EB o 0*3 0..255", "WP o 1 1..4", "SE o 0 0..255", "WV o 0 0..255", "TO o 0 0..255",
            "TS o 0 0..255", "FW o 0 0..255", "FC o 0*3 0..255",
            "EW o 0 0..1", "GBD o 0 0..1",
            "BM o 0 0..4 b4.5.104.105.106", "PB o 0 0..1 b4.5.104.105.106", "ZP o 0*4 0..4 g1 b4.5.104.105.106",
            "BT o 0*4 0..2 g1 b4.5.104.105.106", "BB o 0*12 0..255 g3 b4.5.104.105.106",
            // LAN, RS-232C, transmission lists, key lock
            "IP g 127/0/0/1 0..255", "SB g 255/255/255/0 0..255", "GW g 0*4 0..255", "LP g 1100/1 1100..6999/0..1", "LD 1 30 0..180",
            "CT g 1/0/0/0 0..4/0..1/0..2/0..1", "++ l - 1..64", "+R l - 1..64", "+S g 0 0..1", "-- l - 1..64", "-R l - 1..64", "-S g 0 0..1",
            "LM g 0*3 0..1", "LS g 0 0..1",
            // DFS (one input, one output): video function, output rotate and mirror, output level, multi audio, test tone
            "OR g 0 0..255", "WR g 0 0..3", "WM g 0 0..1", "SL g 0 0..255", "MD g 0 0..1", "AT g 0/0 0..2/0..11",
        }.Select(r => new Spec(r)).ToDictionary(s => s.Key);

        readonly string model, version;
        readonly bool d2, bitmap4;
        readonly int nIn, nOut, powers, fans;
        readonly int[][] boards;
        readonly string[] sig, mon;
        Dictionary<string, int[]> V = new Dictionary<string, int[]>();
        readonly int[][] cm = new int[33][];
        readonly Dictionary<string, int[]>[] pm = new Dictionary<string, int[]>[33];
        readonly string[] cmName = new string[33], pmName = new string[33];
        readonly Dictionary<string, string> backup = new Dictionary<string, string>();

        public Unit(string model, string version, int port)
        {
            this.model = model; this.version = version;
            d2 = Regex.IsMatch(model, "DALSAVEL-S(08|16|32|64)");
            var m = Regex.Match(model, @"\d+");
            nIn = nOut = m.Success ? int.Parse(m.Value) : 32;
            powers = nIn <= 16 ? 1 : nIn <= 32 ? 2 : 4;
            fans = d2 ? (nIn <= 8 ? 4 : nIn <= 32 ? 5 : 10) : (nIn <= 16 ? 5 : nIn <= 32 ? 10 : 18);
            var v = version.Split('.');
            bitmap4 = !double.TryParse(v[0] + "." + string.Concat(v.Skip(1)), System.Globalization.NumberStyles.Float,
                System.Globalization.CultureInfo.InvariantCulture, out var ver) || ver >= 1.01;
            int[] Fit(int n, params int[] codes) => Enumerable.Range(0, (n + 3) / 4).Select(k => codes[k % codes.Length]).ToArray();
            boards = d2 ? new[] { Fit(nIn, 101, 104, 102, 4, 1, 2, 108, 101), Fit(nOut, 105, 107, 104, 106, 101, 102, 4, 5), nIn == 64 ? new[] { 1, 3 } : new[] { 1 } }
                : new[] { Fit(nIn, 1), Fit(nOut, 1), new int[0] };
            sig = Enumerable.Range(1, nIn).Select(i => i % 4 == 0 ? "-3" : (new[] { 4, 104 }.Contains(boards[0][(i - 1) / 4]) ? "s" : "H") + "04C23").ToArray();
            mon = Enumerable.Range(1, nOut).Select(o => o % 4 == 0 ? "00000" : "02004").ToArray();
            V["LP:0"] = new[] { port, 1 };
        }

        public string Handle(string line)
        {
            lock (this)
                try { return Do(line, line.Split(',')[0], line.Split(',').Skip(1).ToArray()); }
                catch (Exception e) when (e is FormatException || e is OverflowException || e is IndexOutOfRangeException) { return Err(0); }
        }

        static string Err(int code) => "@ERR," + code;   // 0 parameter, 1 unknown command, 2 not possible now, 3 EDID read failed
        static string Join<T>(string line, IEnumerable<T> values) => line + string.Concat(values.Select(x => "," + x));
        static int I(string s) => int.Parse(s, System.Globalization.NumberStyles.AllowLeadingSign);
        static int In(string s, int lo, int hi) { int v = I(s); if (v < lo || v > hi) throw new FormatException(); return v; }

        IEnumerable<int> Outs => Enumerable.Range(1, nOut);
        bool Fitted(int side, int ch) => boards[side][(ch - 1) / 4] != 0;
        string Sig(int i) => Fitted(0, i) ? sig[i - 1] : "-3";
        string Mon(int o) => Fitted(1, o) ? mon[o - 1] : "00000";
        int[] Val(Spec sp, int k) => V.TryGetValue(sp.Key + ":" + k, out var v) ? v : sp.Def;
        int[] Val(string key, int k) => Val(Specs[key], k);
        int Route(char kind, int o) => V.TryGetValue(kind + "r:" + o, out var v) ? v[0] : o <= nIn ? o : 0;
        int Count(Spec sp) => "iI".Contains(sp.Scope) ? (sp.Scope == 'i' ? nIn : (nIn + 3) / 4) : "oOa".Contains(sp.Scope) ? (sp.Scope == 'O' ? (nOut + 3) / 4 : nOut) : 1;

        IEnumerable<int> AudioParams(bool lipSync) => boards[2].SelectMany((b, s) =>
            b == 1 ? Enumerable.Range(301 + 100 * s, 4) : b == 2 ? Enumerable.Range(301 + 100 * s, 12) : b == 3 && !lipSync ? Enumerable.Range(501 + 100 * s, 32) : Enumerable.Empty<int>());

        bool ValidIndex(Spec sp, int k) => k >= 1 && k <= Count(sp) || sp.Scope == 'a' && AudioParams(sp.Key == "LO").Contains(k);

        bool Applies(Spec sp, int k)
        {
            if (!"iIoOa".Contains(sp.Scope) || sp.Scope == 'a' && k > nOut) return true;
            int code = boards["iI".Contains(sp.Scope) ? 0 : 1][char.IsUpper(sp.Scope) ? k - 1 : (k - 1) / 4];
            return code != 0 && (sp.Boards == null || sp.Boards.Contains(code));
        }

        string Store(string line, Spec sp, int k, int[] v)
        {
            if (sp.Scope != 'g' && sp.Scope != 'l' && !ValidIndex(sp, k) || v.Length != sp.Def.Length && sp.Scope != 'l'
                || v.Where((x, j) => !sp.Ok(j, x)).Any() || sp.Key == "LP" && v[0] != 1100 && v[0] < 6000) return Err(0);
            if (!Applies(sp, k)) return Err(2);
            V[sp.Key + ":" + k] = v;
            return line;
        }

        string Get(string line, Spec sp, string[] a)
        {
            if (a.Length == 0 && sp.Scope != '1')
                return "gl".Contains(sp.Scope) ? Join(line, Val(sp, 0))
                    : Join(line, Enumerable.Range(1, Count(sp)).SelectMany(k => Applies(sp, k) ? Val(sp, k).Take(sp.Group) : Enumerable.Repeat(-2, sp.Group)));
            int n = a.Length == 1 && !"gl".Contains(sp.Scope) ? I(a[0]) : 0;
            if (!ValidIndex(sp, n)) return Err(0);
            return Join(line, Applies(sp, n) ? Val(sp, n).Take(bitmap4 ? sp.Def.Length : sp.Group) : Enumerable.Repeat(-2, sp.Def.Length));
        }

        string Set(string line, Spec sp, string[] a)
        {
            var x = a.Select(I).ToArray();
            if (sp.Scope == 'l') return x.Length == 0 || x.Any(o => o < 1 || o > nOut) ? Err(0) : Store(line, sp, 0, x);
            if (sp.Scope == 'g') return Store(line, sp, 0, x);
            if (nOut == 1 && x.Length == sp.Def.Length) x = new[] { 1 }.Concat(x).ToArray();   // a one-channel unit takes sets without the channel
            if (sp.Group < sp.Def.Length)
            {
                int g = sp.Group, k = x.Length == g + 2 ? x[1] : 1;
                if (x.Length != g + 1 && x.Length != g + 2 || k < 1 || k * g > sp.Def.Length || !ValidIndex(sp, x[0])) return Err(0);
                var cur = (int[])Val(sp, x[0]).Clone();
                Array.Copy(x, x.Length - g, cur, (k - 1) * g, g);
                return Store(line, sp, x[0], cur);
            }
            int n = sp.Def.Length + 1;
            if (x.Length == 0 || x.Length % n != 0) return Err(0);
            var old = V;
            V = new Dictionary<string, int[]>(V);
            for (int j = 0; j < x.Length; j += n)
            {
                var r = Store(line, sp, x[j], x.Skip(j + 1).Take(n - 1).ToArray());
                if (r != line) { V = old; return r; }
            }
            return line;
        }

        // backup blocks: 1 the unit's own data (one sector), 2 inputs, 3 outputs, 4 preset memories
        string Sector(string d, string s) { int b = In(d, 1, 4); return b + ":" + In(s, 1, new[] { 1, nIn, nOut, 32 }[b - 1]); }

        void SetRoute(char kind, int o, int v) { if (v >= 0) V[kind + "r:" + o] = new[] { v }; }

        string Do(string line, string c, string[] a)
        {
            // a one-channel unit (DFS) takes these gets without the channel, as it takes sets
            if (nOut == 1 && a.Length == 0 && (c == "@GEF" || c == "@GOA" || c == "@GAF")) a = new[] { "1" };
            switch (c)
            {
                case "@GIV": return $"{line},{model},{version},0,0";
                case "@GSS": return Join(line, boards[In(a[0], 0, 2)]);
                case "@GBS":
                case "@GST" when a.Length == 2:
                {
                    int s = In(a[0], 0, 2), b = In(a[1], 1, boards[s].Length);
                    bool f = boards[s][b - 1] != 0;
                    return line + (f ? ",3550,0" : ",-1,-1") + (model.Contains("UHD") ? (f ? ",0" : ",-1") : "");
                }
                case "@GPS": return Join(line, Enumerable.Repeat(0, powers));
                case "@GFS": return line + string.Concat(Enumerable.Repeat(",0,3000", fans));
                case "@GII": return Join(line, Enumerable.Range(1, nIn).Select(Sig));
                case "@GOI": return Join(line, Outs.Select(Mon));
                case "@GIS":
                {
                    // DALSAVEL-S units add the input's HDCP (as @GHE, -1 without a signal) and its board's temperature (as @GBS)
                    int i = In(a[0], 1, nIn);
                    return line + "," + Sig(i) + (d2 ? "," + (Sig(i) == "-3" ? -1 : Val("HE", i)[0]) + "," + (Fitted(0, i) ? 3550 : -1) : "");
                }
                case "@GOS": return line + "," + Mon(In(a[0], 1, nOut));
                case "@GEF":
                {
                    int i = In(a[0], 1, nIn);
                    if (Sig(i) == "-3") return line + ",-3";
                    int[] pi = Val("PI", i), si = Val("SI", i);
                    return Join(line, new[] { pi[0], si[0], pi[1], si[1] }.Concat(Val("AP", i)).Concat(Val("IC", i)).Concat(Val("IB", i))
                        .Concat(new[] { d2 ? 10 : Val("GM", i)[0] }).Concat(Val("FL", i)).Concat(Val("HU", i)).Concat(Val("ST", i)));
                }
                case "@GOA":
                case "@GOH":
                {
                    int o = In(a[0], 1, nOut);
                    return Join(line, (c == "@GOA" ? "OT OA OC OB FA EN" : "OT OA OC OB FA EN VW EW").Split(' ').SelectMany(k => Val(k, o)));
                }
                case "@GAF": return Join(line, Val("AF", In(a[0], 1, nIn)).SelectMany((v, j) => new[] { j, v }));
                case "@SAF" when nOut == 1 && a.Length == 14: return Do(line, c, new[] { "1" }.Concat(a).ToArray());
                case "@SAF":
                    if (a.Length != 15 || Enumerable.Range(0, 7).Any(j => I(a[1 + 2 * j]) != j)) return Err(0);
                    return Store(line, Specs["AF"], I(a[0]), Enumerable.Range(0, 7).Select(j => I(a[2 + 2 * j])).ToArray());
                case "@GLO" when a.Length == 0:
                {
                    var lo = Specs["LO"];
                    var audio = AudioParams(true).ToList();
                    return Join(line, Outs.Select(o => Applies(lo, o) ? Val(lo, o)[0] : -2)
                        .Concat(boards[2].SelectMany((b, s) => Enumerable.Range(301 + 100 * s, 12).Select(p => audio.Contains(p) ? Val(lo, p)[0] : -2))));
                }
                case "@GSW": return Join(line, Outs.Select(o => Fitted(1, o) ? Route('v', o) : -2));
                case "@GVA": return Join(line, Outs.SelectMany(o => Fitted(1, o) ? new[] { Route('v', o), Route('a', o) } : new[] { -2, -2 }));
                case "@SSW":
                case "@IOS":
                case "@IOV":
                case "@IOA":
                {
                    if (a.Length == 0 || a.Length % 2 != 0) return Err(0);
                    var x = a.Select((s, j) => In(s, 0, j % 2 == 0 ? nIn : nOut)).ToArray();
                    for (int j = 0; j < x.Length; j += 2)
                        foreach (int o in x[j + 1] == 0 ? Outs : new[] { x[j + 1] })
                        {
                            if (c != "@IOA") SetRoute('v', o, x[j]);
                            if (c != "@IOV") SetRoute('a', o, x[j]);
                        }
                    return line;
                }
                case "@SCM":
                case "@SPM":
                {
                    int n = In(a[0], 1, 32);
                    if (a.Length > 2) return Err(0);
                    if (c == "@SPM" && d2) pm[n] = new Dictionary<string, int[]>(V);
                    else cm[n] = Outs.SelectMany(o => new[] { Route('v', o), Route('a', o) }).ToArray();
                    if (a.Length == 2) (c == "@SPM" ? pmName : cmName)[n] = a[1];
                    return line;
                }
                case "@RCM":
                case "@RPM":
                {
                    int n = In(a[0], 1, 32);
                    if (c == "@RPM" && d2) { if (pm[n] != null) V = new Dictionary<string, int[]>(pm[n]); }
                    else if (cm[n] != null)
                        foreach (int o in Outs) { SetRoute('v', o, cm[n][2 * o - 2]); SetRoute('a', o, cm[n][2 * o - 1]); }
                    return line;
                }
                case "@GCM":
                {
                    var mem = cm[In(a[0], 1, 32)] ?? Enumerable.Repeat(-1, 2 * nOut).ToArray();
                    return Join(line, d2 ? mem.Where((v, j) => j % 2 == 0) : mem);
                }
                case "@ECM":
                {
                    int n = In(a[0], 1, 32);
                    var x = a.Skip(1).Select(s => In(s, -2, nIn)).ToArray();
                    if (x.Length != (d2 ? nOut : 2 * nOut)) return Err(0);
                    cm[n] = d2 ? x.SelectMany(v => new[] { v, v }).ToArray() : x;
                    return line;
                }
                case "@GPN": return line + "," + pmName[In(a[0], 1, 32)];
                case "@RME":
                {
                    int o = In(a[0], 1, nOut), k = In(a[1], 1, 4);
                    if (Mon(o).StartsWith("00")) return Err(3);
                    V["me:" + k] = new[] { o };
                    return line;
                }
                case "@GDG" when a.Length == 3 && a[0] == "GBD":
                {
                    string key = Sector(a[1], a[2]);
                    if (!backup.TryGetValue(key, out var data)) data = $"{I(a[1]):X2}{I(a[2]):X2}" + new string('0', 60);
                    return line + "," + data.Length / 2 + "," + data;
                }
                case "@GDG" when a.Length == 2 && (a[0] == "GBD" || a[0] == "@BD"):
                    return line + "," + Val("GBD", In(a[1], 1, nOut))[0];
                case "@SDG" when a.Length == 4 && a[0] == "SBM":
                    if (!Regex.IsMatch(a[3], "^([0-9A-F]{2})+$")) return Err(0);
                    backup[Sector(a[1], a[2])] = a[3];
                    return line;
                case "@sdg" when a.Length == 1 && a[0] == "rbt": return null;
                // test hooks outside the unit's command set: input signal code, monitor code, board code per slot
                case "#SIG": sig[In(a[0], 1, nIn) - 1] = a[1]; return line;
                case "#MON": mon[In(a[0], 1, nOut) - 1] = a[1]; return line;
                case "#BRD": boards[In(a[0], 0, 2)][I(a[1]) - 1] = I(a[2]); return line;
            }
            if (c.Length != 4 || c[0] != '@' || c[1] != 'S' && c[1] != 'G' || !Specs.TryGetValue(c == "@SSR" ? "ST" : c.Substring(2), out var sp))
                return Err(c.StartsWith("@GDG") || c.StartsWith("@SDG") ? 0 : 1);
            return c[1] == 'G' ? Get(line, sp, a) : Set(line, sp, a);
        }
    }
}
