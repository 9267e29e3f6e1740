/*
 * Declares the dual COM interface through which the programs drive the DV processor component.
 * Through it they choose devices or files as input and output, run, pause or stop processing, and
 * add output chains. It also sets overlays, colour adjustment, audio monitoring, embedded DV data,
 * logos, events and deck transport. Devices are picked by name, and the names are read by index
 * against the matching count. Output chains are named by the cookie an add call returns, which the
 * remove call takes back.
 */
using System.Runtime.InteropServices;

namespace PridaTra
{
    /// <summary>
    /// The processor application's automation interface: the members the programs call.
    /// </summary>
    [ComImport]
    [Guid("30880F25-75E9-4B2B-9D8E-EF532F21D7F4")]
    [TypeLibType(TypeLibTypeFlags.FDual | TypeLibTypeFlags.FDispatchable)]
    [InterfaceType(ComInterfaceType.InterfaceIsDual)]
    public interface IZenderixDV2DVApplication
    {
        /// <summary>
        /// Because the interface is imported as dual, its members are called through vtable slots
        /// in declaration order, and each property accessor takes its own slot. Reordering, adding
        /// or dropping a member here makes later calls reach the wrong method of the component.
        /// </summary>
        bool Visible { get; set; }

        void Quit();

        string Caption { get; set; }

        bool ClassicOutputMode { get; set; }

        bool UseVMRForMonitorWindows { get; set; }

        bool RemoteDVEnable { get; set; }

        int InputMonitorWnd { get; set; }

        int OutputMonitorWnd { get; set; }

        ENODV2DVAPPLICATION_DVRESOLUTION InputMonitorResolution { get; set; }

        ENODV2DVAPPLICATION_DVRESOLUTION OutputMonitorResolution { get; set; }

        int InputDeviceCount { get; }

        int OutputDeviceCount { get; }

        int AudioDeviceCount { get; }

        /// <summary>
        /// index counts against InputDeviceCount, as the output and audio name getters count
        /// against their own properties; GetInputDeviceExternal takes the same input index.
        /// </summary>
        string GetInputDeviceName(int index);

        string GetOutputDeviceName(int index);

        string GetAudioDeviceName(int index);

        bool GetInputDeviceExternal(int index);

        /// <summary>
        /// Device names as the Get...DeviceName members give them.
        /// </summary>
        string CurrentInputDevice { get; set; }

        string CurrentOutputDevice { get; set; }

        /// <summary>
        /// A file played in place of the input device.
        /// </summary>
        string InputAsFile { get; set; }

        void SetOutputAsFile(string filename, bool b, bool type1);

        ENODV2DVAPPLICATION_GRAPH_MODE ProcessorGraphMode { get; }

        void RunProcessor();

        void PauseProcessor();

        void StopProcessor();

        /// <summary>
        /// The Add...OutputChain members return the chain's cookie, 0 on failure.
        /// </summary>
        int AddType1AVIOutputChain(string filename);

        int AddVirtualDVOutputChain(int channel);

        /// <summary>
        /// Takes a cookie returned by AddType1AVIOutputChain or AddVirtualDVOutputChain; a 0 from
        /// those marks a failed add.
        /// </summary>
        void RemoveOutputChain(int cookie);

        void RemoveAllOutputChains();

        bool TextOverlayEnable { get; set; }

        bool LogoOverlayEnable { get; set; }

        /// <summary>
        /// These four calls each set one attribute of the overlay item that item selects, so an
        /// item's text, position, enable state and style are set by separate calls.
        /// </summary>
        void SetTextOverlayCustomText(ENODV2DVAPPLICATION_TEXTOVERLAY item, string text);

        void SetTextOverlayItemPosition(ENODV2DVAPPLICATION_TEXTOVERLAY item, int x, int y);

        void SetTextOverlayItemEnable(ENODV2DVAPPLICATION_TEXTOVERLAY item, bool enable);

        void SetTextOverlayItemStyle(ENODV2DVAPPLICATION_TEXTOVERLAY item, ENODV2DVAPPLICATION_TEXTOVERLAY_STYLE style);

        bool VideoProcAmpEnable { get; set; }

        bool VideoProcAmpCbEnable { get; set; }

        bool VideoProcAmpCrEnable { get; set; }

        bool VideoProcAmpLumaEnable { get; set; }

        bool VideoProcAmpPhaseEnable { get; set; }

        bool VideoProcAmpSplitScreenEnable { get; set; }

        bool VideoProcAmpVectorscopeEnable { get; set; }

        bool VideoProcAmpWaveformEnable { get; set; }

        double VideoProcAmpLumaGain { get; set; }

        double VideoProcAmpLumaOffset { get; set; }

        double VideoProcAmpCrGain { get; set; }

        double VideoProcAmpCrOffset { get; set; }

        double VideoProcAmpCbGain { get; set; }

        double VideoProcAmpCbOffset { get; set; }

        int VideoProcAmpPhaseShift { get; set; }

        int VideoProcAmpSplitScreenPosition { get; set; }

        string AudioRendererInputDevice { get; set; }

        string AudioRendererOutputDevice { get; set; }

        bool AudioRendererMonitorInput { get; set; }

        bool AudioRendererMonitorOutput { get; set; }

        bool AudioRendererAutoSelectInput { get; set; }

        bool AudioRendererAutoSelectOutput { get; set; }

        /// <summary>
        /// Each Embedded...Enable switch has a configuration of the same name below, either a
        /// property or a Set/Get...Config method pair.
        /// </summary>
        bool EmbeddedDateEnable { get; set; }

        bool EmbeddedTimeEnable { get; set; }

        bool EmbeddedTimecodeEnable { get; set; }

        bool EmbeddedSceneDetectionEnable { get; set; }

        bool EmbeddedCopyProtectionEnable { get; set; }

        bool EmbeddedAspectRatioEnable { get; set; }

        bool EmbeddedBinaryGroupEnable { get; set; }

        ENODV2DVAPPLICATION_CGMS EmbeddedCopyProtectionConfig { get; set; }

        int EmbeddedBinaryGroupConfig { get; set; }

        void SetEmbeddedDateConfig(ENODV2DVAPPLICATION_EMBEDDEDUSE source, ENODV2DVAPPLICATION_EMBEDDEDTRACKUSE track, short days, short months, short years);

        /// <summary>
        /// The Get...Config methods hand back their values through ref arguments, so C# callers
        /// must pass variables that are already assigned, as ref requires.
        /// </summary>
        void GetEmbeddedDateConfig(ref ENODV2DVAPPLICATION_EMBEDDEDUSE source, ref ENODV2DVAPPLICATION_EMBEDDEDTRACKUSE track, ref short days, ref short months, ref short years);

        void SetEmbeddedTimeConfig(ENODV2DVAPPLICATION_EMBEDDEDUSE source, ENODV2DVAPPLICATION_EMBEDDEDTRACKUSE track, short hours, short minutes, short seconds, bool adjustDate);

        void GetEmbeddedTimeConfig(ref ENODV2DVAPPLICATION_EMBEDDEDUSE source, ref ENODV2DVAPPLICATION_EMBEDDEDTRACKUSE track, ref short hours, ref short minutes, ref short seconds, ref bool adjustDate);

        void SetEmbeddedTimecodeConfig(ENODV2DVAPPLICATION_EMBEDDEDUSE source, short hours, short minutes, short seconds, short frames);

        void GetEmbeddedTimecodeConfig(ref ENODV2DVAPPLICATION_EMBEDDEDUSE source, ref short hours, ref short minutes, ref short seconds, ref short frames);

        void SetEmbeddedSceneDetectionConfig(bool useDefaultThreshold, short hours, short minutes, short seconds);

        void GetEmbeddedSceneDetectionConfig(ref bool useDefaultThreshold, ref short hours, ref short minutes, ref short seconds);

        /// <summary>
        /// Direction false: type is an ENODV2DVAPPLICATION_IECDISP value; true: an
        /// ENODV2DVAPPLICATION_ETSDISP value.
        /// </summary>
        void SetEmbeddedAspectRatioConfig(bool direction, short type);

        /// <summary>
        /// Read the returned type against the enum that the returned direction picks, by the same
        /// rule as the setter.
        /// </summary>
        void GetEmbeddedAspectRatioConfig(ref bool direction, ref short type);

        /// <summary>
        /// The ...Ex setters below each set one attribute of the logo that index selects, so one
        /// logo is set up by several calls with the same index.
        /// </summary>
        int LogoMaxCount { get; }

        void SetLogoAppearanceEx(uint index, ENODV2DVAPPLICATION_LOGO_APPEARANCE appearance);

        void SetLogoFilenameEx(uint index, string filename);

        void SetLogoIsNTSCEx(uint index, bool isNTSC);

        void SetLogoOriginModeEx(uint index, ENODV2DVAPPLICATION_LOGO_ORIGIN origin);

        void SetLogoOriginXEx(uint index, int x);

        void SetLogoOriginYEx(uint index, int y);

        void SetLogoVisibleEx(uint index, bool visible);

        bool EventsEnable { get; set; }

        ENODV2DVAPPLICATION_EVENTS EventFlags { get; set; }

        /// <summary>
        /// The NewEmbeddedDataAvailable handler takes no arguments, so a subscriber reads the new
        /// data by calling this method.
        /// </summary>
        ENODV2DVAPPLICATION_EMBEDDED_DATA PollEmbeddedData();

        string RecDateToString(int pack);

        string RecTimeToString(int pack);

        string TimecodeToString(bool dropFrame, int pack);

        /// <summary>
        /// input true: the input device's deck; false: the output device's.
        /// </summary>
        void ClickDeviceControlButton(ENODV2DVAPPLICATION_TRANSPORT_CONTROL button, bool input);

        /// <summary>
        /// The input flag selects the deck as in ClickDeviceControlButton, so a button press can be
        /// checked against the state of the same device.
        /// </summary>
        ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE GetDeviceControlTransportState(bool input);

        /// <summary>
        /// Unlike the Get...Config methods, results come back through out parameters, so the
        /// caller's variables need no prior value.
        /// </summary>
        void GetDroppedFrames(out int dropped, out int droppedNoItem);
    }
}
