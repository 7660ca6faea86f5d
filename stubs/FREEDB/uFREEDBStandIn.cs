// Stand-in for the FREEDB ActiveX control (there is no COM here): compiled into FREEDBControl and created
// by AxFREEDBControl.AxuFREEDB. It reads the TOC of the stand-in CD drive (folder $BASSCD_DRIVE, file "toc"),
// works out the CDDB disc id, asks the CDDB server (CDDBServer setting) with "cddb query" and
// "cddb read" over HTTP and keeps the xmcd answer. Members LANDEZO does not use are not supported.
namespace FREEDBControl
{
    using System;
    using System.Collections.Generic;
    using System.IO;
    using System.Net;
    using System.Text;

    public class uFREEDBStandIn : uFREEDB___v2
    {
        private string appName = "", appVersion = "1.0", server = "", email = "", mediaId = "", category = "";
        private Dictionary<string, string> xmcd = new Dictionary<string, string>();

        private string Value(string key) => xmcd.TryGetValue(key, out string v) ? v : "";
        private string Title => Value("DTITLE");

        public string GetMediaID => mediaId;
        public string GetArtistName => Title.Contains(" / ") ? Title.Substring(0, Title.IndexOf(" / ")) : Title;
        public string GetAlbumName => Title.Contains(" / ") ? Title.Substring(Title.IndexOf(" / ") + 3) : Title;
        public string GetAlbumCategory => category;
        public string GetAlbumGenre => Value("DGENRE");
        public int GetAlbumLength => throw new NotSupportedException();
        public int GetAlbumTracks { get { int n = 0; while (xmcd.ContainsKey("TTITLE" + n)) n++; return n; } }
        public string GetAlbumNotes => throw new NotSupportedException();
        public string GetAlbumYear => Value("DYEAR");
        public string get_GetTrackName(ref short idx) => Value("TTITLE" + (idx - 1));
        public short get_GetTrackTime(ref short idx) => throw new NotSupportedException();
        public string get_GetServer(ref short idx) => throw new NotSupportedException();

        // The CDDB disc id: digit sums of the track starts in seconds (mod 255), the playing time in
        // seconds and the track count, as 8 hex digits. MediaTOC: track start frames, then the lead-out.
        public string get_CalMediaID(string MediaTOC)
        {
            string[] frames = MediaTOC.Trim().Split(' ');
            int tracks = frames.Length - 1, sum = 0;
            for (int i = 0; i < tracks; i++)
                for (int s = int.Parse(frames[i]) / 75; s > 0; s /= 10) sum += s % 10;
            int length = int.Parse(frames[tracks]) / 75 - int.Parse(frames[0]) / 75;
            return ((sum % 255) << 24 | length << 8 | tracks).ToString("x8");
        }

        public int get_CalAlbumlength(string MediaTOC) => throw new NotSupportedException();
        public string get_CalTracklength(string MediaTOC) => throw new NotSupportedException();
        public void set_UseFirstMatch(ref bool p0) => throw new NotSupportedException();
        public void set_AllowSubmission(ref bool p0) => throw new NotSupportedException();
        public void set_QueryLocalDatabase(ref bool p0) => throw new NotSupportedException();
        public void set_PopUpLocTop(ref int p0) => throw new NotSupportedException();
        public void set_PopUpLocLeft(ref int p0) => throw new NotSupportedException();
        public string get_AppName() => appName;
        public void set_AppName(ref string p0) => appName = p0;
        public string get_AppVersion() => appVersion;
        public void set_AppVersion(ref string p0) => appVersion = p0;
        public string get_CDDBServer() => server;
        public void set_CDDBServer(ref string p0) => server = p0;
        public uCDDBIfc get_CDDBInterface() => throw new NotSupportedException();
        public void set_CDDBInterface(ref uCDDBIfc p0) => throw new NotSupportedException();
        public uCDDBMode get_CDDBMode() => throw new NotSupportedException();
        public void set_CDDBMode(ref uCDDBMode p0) => throw new NotSupportedException();
        public uCDDBLang get_CDDBLanguage() => throw new NotSupportedException();
        public void set_CDDBLanguage(ref uCDDBLang p0) => throw new NotSupportedException();
        public string get_EmailAddress() => email;
        public void set_EmailAddress(ref string p0) => email = p0;
        public string get_CDDBFilePath() => throw new NotSupportedException();
        public void set_CDDBFilePath(ref string p0) => throw new NotSupportedException();
        public string SecondsToTimeString(ref short Seconds) => throw new NotSupportedException();
        public short GetServerSites() => throw new NotSupportedException();

        public string GetMediaTOC(string DriveLetter) =>
            File.ReadAllText(Path.Combine(Environment.GetEnvironmentVariable("BASSCD_DRIVE") ?? "", "toc")).Trim();

        // An exact match is read at once; of several matches the first is read. No server reached: no match.
        public uCDDBMatchCode LookupMediaByToc(string MediaTOC)
        {
            try { return Lookup(MediaTOC); }
            catch (WebException) { return uCDDBMatchCode.MATCH_NONE; }
        }

        private uCDDBMatchCode Lookup(string MediaTOC)
        {
            string[] frames = MediaTOC.Trim().Split(' ');
            int tracks = frames.Length - 1;
            mediaId = get_CalMediaID(MediaTOC);
            xmcd.Clear();
            string[] answer = Cddb("cddb query " + mediaId + " " + tracks + " " + string.Join(" ", frames, 0, tracks) + " " + int.Parse(frames[tracks]) / 75);
            string code = answer[0].Substring(0, 3);
            if (code != "200" && code != "210" && code != "211") return uCDDBMatchCode.MATCH_NONE;
            string[] match = (code == "200" ? answer[0].Substring(4) : answer[1]).Split(' ');
            category = match[0];
            mediaId = match[1];
            string[] entry = Cddb("cddb read " + category + " " + mediaId);
            if (!entry[0].StartsWith("210")) return uCDDBMatchCode.MATCH_NONE;
            foreach (string line in entry)
            {
                int eq = line.IndexOf('=');
                if (line.StartsWith("#") || eq < 0) continue;
                string key = line.Substring(0, eq);
                xmcd[key] = Value(key) + line.Substring(eq + 1);
            }
            return code == "200" ? uCDDBMatchCode.MATCH_EXACT : uCDDBMatchCode.MATCH_MULTIPLE;
        }

        // One command to cddb.cgi; the server setting is a site line: "host http port path ...".
        private string[] Cddb(string command)
        {
            string[] site = server.Split(' ');
            string hello = email.Replace('@', ' ') + " " + appName + " " + appVersion;
            string url = "http://" + site[0] + ":" + site[2] + site[3] + "?cmd=" + Escape(command) + "&hello=" + Escape(hello) + "&proto=6";
            using (WebClient web = new WebClient { Encoding = Encoding.UTF8 })
                return web.DownloadString(url).Replace("\r", "").Split('\n');
        }

        private static string Escape(string text) => Uri.EscapeDataString(text).Replace("%20", "+");

        public uCDDBMatchCode ReviseMediaEntry(string MediaTOC) => throw new NotSupportedException();
        public string ErrDesc(int ErrNo) => throw new NotSupportedException();
        public string GetMediaInfo(string DriveLetter) => throw new NotSupportedException();
        public string get_GetTrackNotes(ref short idx) => throw new NotSupportedException();
        public string GetCdRoms() => throw new NotSupportedException();
        public string GetAlbumRevision => throw new NotSupportedException();
        public string GetCdText => throw new NotSupportedException();
    }
}
