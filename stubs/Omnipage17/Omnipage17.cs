// Stand-in for the OmniPage 17 COM interop assembly (the real one comes with an OmniPage
// installation and is not served): the COM interfaces and enums that 022's OmniPageHlp calls.
// The engine is created by its CLSID; where OmniPage is not registered (everywhere but a Windows
// machine with OmniPage) that creation fails and OmniPageHlp reports OmniPage as not installed.
using System.Collections;

namespace Omnipage17
{
    /// <summary>Where the engine takes its images from.</summary>
    public enum IMGSRC
    {
        IMGSRC_DISKFILE = 0,
    }

    /// <summary>Where the engine exports its result to.</summary>
    public enum EXPTRG
    {
        eExpToDisk = 0,
    }

    /// <summary>Which pages Recognize processes.</summary>
    public enum RECMODE
    {
        RM_PROCESSALL = 0,
        RM_PROCESSNOTREC = 1,
    }

    /// <summary>The OmniPage automation server.</summary>
    public interface Application
    {
        bool AppBusy { get; }
        bool SilentMode { get; set; }
        /// <summary>Starts a processing session (a ProcObj).</summary>
        object Login(string userName);
    }

    /// <summary>One processing session: load images, recognise, export.</summary>
    public interface ProcObj
    {
        bool AutoProof { get; set; }
        IMGSRC ImageSource { get; set; }
        EXPTRG ExportTarget { get; set; }
        ExportTextFormat ExportTextFormat { get; }
        ExportTextFormats ExportTextFormats { get; }
        void OptionsDialog(int page);
        void LoadSettings(string path);
        int LoadImages(string path);
        int Recognize(RECMODE mode);
        int ExportDocument(string path);
    }

    /// <summary>The export formats the engine offers.</summary>
    public interface ExportTextFormats : IEnumerable
    {
        int Count { get; }
        object this[int index] { get; }
    }

    /// <summary>One export format; Set makes it the current one.</summary>
    public interface ExportTextFormat
    {
        string UniqueName { get; }
        string Extension { get; }
        void Set();
    }
}
