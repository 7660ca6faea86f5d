// The control wrapper of the FREEDB control (what the ActiveX import makes of it): a Control that forwards
// to the control's interface. Without COM the control is the stand-in from stubs/FREEDB.
namespace AxFREEDBControl
{
    using System.Windows.Forms;
    using FREEDBControl;

    public class AxuFREEDB : Control
    {
        private uFREEDB___v2 ocx = new uFREEDBStandIn();

        public virtual string CDDBServer { get => ocx.get_CDDBServer(); set => ocx.set_CDDBServer(ref value); }
        public virtual string AppName { get => ocx.get_AppName(); set => ocx.set_AppName(ref value); }
        public virtual string EmailAddress { get => ocx.get_EmailAddress(); set => ocx.set_EmailAddress(ref value); }
        public virtual string GetAlbumName => ocx.GetAlbumName;
        public virtual string GetArtistName => ocx.GetArtistName;
        public virtual string GetAlbumYear => ocx.GetAlbumYear;
        public virtual string GetAlbumGenre => ocx.GetAlbumGenre;
        public virtual int GetAlbumTracks => ocx.GetAlbumTracks;
        public virtual string GetTrackName(short idx) => ocx.get_GetTrackName(ref idx);
        public virtual string GetMediaTOC(string DriveLetter) => ocx.GetMediaTOC(DriveLetter);
        public virtual uCDDBMatchCode LookupMediaByToc(string MediaTOC) => ocx.LookupMediaByToc(MediaTOC);
    }
}
