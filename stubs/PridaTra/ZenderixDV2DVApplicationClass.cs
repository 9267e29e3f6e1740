// Stand-in for the DV processor application, the out-of-process COM server that the real
// ZenderixDV2DVApplicationClass starts and that can't be had here. It processes no video: it keeps
// the settings it is given, writes one line to standard output for each call or assignment it
// receives, takes its devices from the file that PRIDATRA_DEVICES names, and makes the embedded
// DV packs of the stream it would pass from the clock.
using System;
using System.Collections.Generic;
using System.IO;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using static PridaTra.ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS;
using static PridaTra.ENODV2DVAPPLICATION_GRAPH_MODE;
using static PridaTra.ENODV2DVAPPLICATION_GRAPH_STATE;

namespace PridaTra
{
    /// <summary>
    /// Unlike the COM-imported class, whose instances are runtime callable wrappers around the
    /// server, an instance of this stub is a plain managed object. Marshal.ReleaseComObject or
    /// Marshal.FinalReleaseComObject on it therefore throws ArgumentException instead of releasing
    /// a reference.
    /// </summary>
    public class ZenderixDV2DVApplicationClass : ZenderixDV2DVApplication
    {
        private const int FramesPerSecond = 25;

        private const ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS EveryEnable =
            RecEnable | RewEnable | SearchRevEnable | PlayEnable | PauseEnable | SearchFwdEnable | FfwEnable | StopEnable | EjectEnable;

        /// <summary>
        /// The Set bit of each ENODV2DVAPPLICATION_TRANSPORT_CONTROL command, in its order.
        /// </summary>
        private static readonly ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE_FLAGS[] CommandSet =
            { SearchRevSet, SearchFwdSet, RewSet, FfwSet, PlaySet, PauseSet, RecSet, StopSet, 0 };

        private readonly Dictionary<string, object> settings = new Dictionary<string, object>();
        private readonly List<string> inputs = new List<string>();
        private readonly List<string> externalInputs = new List<string>();
        private readonly List<string> outputs = new List<string>();
        private readonly List<string> audioDevices = new List<string>();
        private readonly HashSet<int> chains = new HashSet<int>();
        private int lastCookie;
        private ENODV2DVAPPLICATION_GRAPH_STATE state;
        private DateTime runStart = DateTime.Now;
        private DateTime pauseStart;
        private long droppedFrames;
        private readonly Timer timer = new Timer { Interval = 1000 };

        private (ENODV2DVAPPLICATION_EMBEDDEDUSE, ENODV2DVAPPLICATION_EMBEDDEDTRACKUSE, short, short, short) dateConfig;
        private (ENODV2DVAPPLICATION_EMBEDDEDUSE, ENODV2DVAPPLICATION_EMBEDDEDTRACKUSE, short, short, short, bool) timeConfig;
        private (ENODV2DVAPPLICATION_EMBEDDEDUSE, short, short, short, short) timecodeConfig;
        private (bool, short, short, short) sceneDetectionConfig;
        private (bool, short) aspectRatioConfig;

        /// <summary>
        /// Both events here are ordinary field-like .NET events raised inside this process, so
        /// adding a handler advises no sink through _IZenderixDV2DVApplicationEvents_EventProvider.
        /// On the COM class, the ComEventInterface attribute of
        /// _IZenderixDV2DVApplicationEvents_Event instead routes each handler added through that
        /// provider to the component's connection point.
        /// </summary>
        public event _IZenderixDV2DVApplicationEvents_NewEmbeddedDataAvailableEventHandler NewEmbeddedDataAvailable;

        public event _IZenderixDV2DVApplicationEvents_NewGraphStateEventHandler NewGraphState;

        /// <summary>
        /// Reads one device a line: "input: NAME", "input external: NAME", "output: NAME" or
        /// "audio: NAME". With PRIDATRA_DEVICES unset there are no devices.
        /// </summary>
        public ZenderixDV2DVApplicationClass()
        {
            string file = Environment.GetEnvironmentVariable("PRIDATRA_DEVICES");
            foreach (string line in file == null ? new string[0] : File.ReadAllLines(file))
            {
                int colon = line.IndexOf(':');
                string name = line.Substring(colon + 1).Trim();
                switch (colon < 0 ? "" : line.Substring(0, colon).Trim())
                {
                    case "input external":
                        externalInputs.Add(name);
                        goto case "input";
                    case "input":
                        inputs.Add(name);
                        break;
                    case "output":
                        outputs.Add(name);
                        break;
                    case "audio":
                        audioDevices.Add(name);
                        break;
                }
            }
            timer.Tick += delegate
            {
                if (Raises(ENODV2DVAPPLICATION_EVENT_FLAGS.EmbeddedData))
                {
                    NewEmbeddedDataAvailable?.Invoke();
                }
            };
        }

        private static void Call(string name, params object[] args)
        {
            Console.WriteLine(name + "(" + string.Join(", ", args) + ")");
        }

        private T Get<T>([CallerMemberName] string name = null)
        {
            object value;
            return settings.TryGetValue(name, out value) ? (T)value : default(T);
        }

        private void Set(object value, [CallerMemberName] string name = null)
        {
            Console.WriteLine(name + " = " + value);
            settings[name] = value;
        }

        private static string Select(List<string> devices, string name)
        {
            if (!devices.Contains(name))
            {
                throw new ArgumentException("No such device: " + name);
            }
            return name;
        }

        public bool Visible { get => Get<bool>(); set => Set(value); }

        public void Quit()
        {
            Call("Quit");
            timer.Stop();
        }

        public string Caption { get => Get<string>(); set => Set(value); }

        public bool ClassicOutputMode { get => Get<bool>(); set => Set(value); }

        public bool UseVMRForMonitorWindows { get => Get<bool>(); set => Set(value); }

        public bool RemoteDVEnable { get => Get<bool>(); set => Set(value); }

        public int InputMonitorWnd { get => Get<int>(); set => Set(value); }

        public int OutputMonitorWnd { get => Get<int>(); set => Set(value); }

        public ENODV2DVAPPLICATION_DVRESOLUTION InputMonitorResolution { get => Get<ENODV2DVAPPLICATION_DVRESOLUTION>(); set => Set(value); }

        public ENODV2DVAPPLICATION_DVRESOLUTION OutputMonitorResolution { get => Get<ENODV2DVAPPLICATION_DVRESOLUTION>(); set => Set(value); }

        public int InputDeviceCount => inputs.Count;

        public int OutputDeviceCount => outputs.Count;

        public int AudioDeviceCount => audioDevices.Count;

        public string GetInputDeviceName(int index)
        {
            Call("GetInputDeviceName", index);
            return inputs[index];
        }

        public string GetOutputDeviceName(int index)
        {
            Call("GetOutputDeviceName", index);
            return outputs[index];
        }

        public string GetAudioDeviceName(int index)
        {
            Call("GetAudioDeviceName", index);
            return audioDevices[index];
        }

        public bool GetInputDeviceExternal(int index)
        {
            Call("GetInputDeviceExternal", index);
            return externalInputs.Contains(inputs[index]);
        }

        /// <summary>
        /// A device and a file as input replace each other, and so do they as output.
        /// </summary>
        public string CurrentInputDevice
        {
            get => Get<string>();
            set
            {
                Set(Select(inputs, value));
                settings.Remove("InputAsFile");
            }
        }

        public string CurrentOutputDevice
        {
            get => Get<string>();
            set
            {
                Set(Select(outputs, value));
                settings.Remove("OutputAsFile");
            }
        }

        public string InputAsFile
        {
            get => Get<string>();
            set
            {
                Set(value);
                settings.Remove("CurrentInputDevice");
            }
        }

        public void SetOutputAsFile(string filename, bool b, bool type1)
        {
            Call("SetOutputAsFile", filename, b, type1);
            settings["OutputAsFile"] = filename;
            settings.Remove("CurrentOutputDevice");
        }

        public ENODV2DVAPPLICATION_GRAPH_MODE ProcessorGraphMode
        {
            get
            {
                bool fromFile = InputAsFile != null;
                if (!fromFile && CurrentInputDevice == null)
                {
                    return INCOMPLETE;
                }
                if (CurrentOutputDevice != null)
                {
                    return fromFile ? AVI_TO_DEVICE : DEVICE_TO_DEVICE;
                }
                if (settings.ContainsKey("OutputAsFile"))
                {
                    return fromFile ? AVI_TO_AVI : DEVICE_TO_AVI;
                }
                if (chains.Count > 0)
                {
                    return fromFile ? AVI_TO_CHAINS : DEVICE_TO_CHAINS;
                }
                return INCOMPLETE;
            }
        }

        private long FramesSince(DateTime start)
        {
            return (long)((DateTime.Now - start).TotalSeconds * FramesPerSecond);
        }

        private bool Raises(ENODV2DVAPPLICATION_EVENT_FLAGS flag)
        {
            return EventsEnable && (EventFlags.Flags & (int)flag) != 0;
        }

        private void ChangeState(ENODV2DVAPPLICATION_GRAPH_STATE newState)
        {
            state = newState;
            if (Raises(ENODV2DVAPPLICATION_EVENT_FLAGS.GraphState))
            {
                NewGraphState?.Invoke((int)state);
            }
        }

        public void RunProcessor()
        {
            Call("RunProcessor");
            if (state == GRAPH_PAUSED)
            {
                droppedFrames += FramesSince(pauseStart);
            }
            if (state != GRAPH_RUNNING)
            {
                runStart = DateTime.Now;
            }
            timer.Start();
            ChangeState(GRAPH_RUNNING);
        }

        public void PauseProcessor()
        {
            Call("PauseProcessor");
            if (state != GRAPH_PAUSED)
            {
                pauseStart = DateTime.Now;
            }
            timer.Stop();
            ChangeState(GRAPH_PAUSED);
        }

        public void StopProcessor()
        {
            Call("StopProcessor");
            timer.Stop();
            ChangeState(GRAPH_STOPPED);
        }

        public int AddType1AVIOutputChain(string filename)
        {
            Call("AddType1AVIOutputChain", filename);
            chains.Add(++lastCookie);
            return lastCookie;
        }

        public int AddVirtualDVOutputChain(int channel)
        {
            Call("AddVirtualDVOutputChain", channel);
            chains.Add(++lastCookie);
            return lastCookie;
        }

        public void RemoveOutputChain(int cookie)
        {
            Call("RemoveOutputChain", cookie);
            chains.Remove(cookie);
        }

        public void RemoveAllOutputChains()
        {
            Call("RemoveAllOutputChains");
            chains.Clear();
        }

        public bool TextOverlayEnable { get => Get<bool>(); set => Set(value); }

        public bool LogoOverlayEnable { get => Get<bool>(); set => Set(value); }

        public void SetTextOverlayCustomText(ENODV2DVAPPLICATION_TEXTOVERLAY item, string text)
        {
            Call("SetTextOverlayCustomText", item, text);
        }

        public void SetTextOverlayItemPosition(ENODV2DVAPPLICATION_TEXTOVERLAY item, int x, int y)
        {
            Call("SetTextOverlayItemPosition", item, x, y);
        }

        public void SetTextOverlayItemEnable(ENODV2DVAPPLICATION_TEXTOVERLAY item, bool enable)
        {
            Call("SetTextOverlayItemEnable", item, enable);
        }

        public void SetTextOverlayItemStyle(ENODV2DVAPPLICATION_TEXTOVERLAY item, ENODV2DVAPPLICATION_TEXTOVERLAY_STYLE style)
        {
            Call("SetTextOverlayItemStyle", item, style);
        }

        public bool VideoProcAmpEnable { get => Get<bool>(); set => Set(value); }

        public bool VideoProcAmpCbEnable { get => Get<bool>(); set => Set(value); }

        public bool VideoProcAmpCrEnable { get => Get<bool>(); set => Set(value); }

        public bool VideoProcAmpLumaEnable { get => Get<bool>(); set => Set(value); }

        public bool VideoProcAmpPhaseEnable { get => Get<bool>(); set => Set(value); }

        public bool VideoProcAmpSplitScreenEnable { get => Get<bool>(); set => Set(value); }

        public bool VideoProcAmpVectorscopeEnable { get => Get<bool>(); set => Set(value); }

        public bool VideoProcAmpWaveformEnable { get => Get<bool>(); set => Set(value); }

        public double VideoProcAmpLumaGain { get => Get<double>(); set => Set(value); }

        public double VideoProcAmpLumaOffset { get => Get<double>(); set => Set(value); }

        public double VideoProcAmpCrGain { get => Get<double>(); set => Set(value); }

        public double VideoProcAmpCrOffset { get => Get<double>(); set => Set(value); }

        public double VideoProcAmpCbGain { get => Get<double>(); set => Set(value); }

        public double VideoProcAmpCbOffset { get => Get<double>(); set => Set(value); }

        public int VideoProcAmpPhaseShift { get => Get<int>(); set => Set(value); }

        public int VideoProcAmpSplitScreenPosition { get => Get<int>(); set => Set(value); }

        public string AudioRendererInputDevice { get => Get<string>(); set => Set(value); }

        public string AudioRendererOutputDevice { get => Get<string>(); set => Set(value); }

        public bool AudioRendererMonitorInput { get => Get<bool>(); set => Set(value); }

        public bool AudioRendererMonitorOutput { get => Get<bool>(); set => Set(value); }

        public bool AudioRendererAutoSelectInput { get => Get<bool>(); set => Set(value); }

        public bool AudioRendererAutoSelectOutput { get => Get<bool>(); set => Set(value); }

        public bool EmbeddedDateEnable { get => Get<bool>(); set => Set(value); }

        public bool EmbeddedTimeEnable { get => Get<bool>(); set => Set(value); }

        public bool EmbeddedTimecodeEnable { get => Get<bool>(); set => Set(value); }

        public bool EmbeddedSceneDetectionEnable { get => Get<bool>(); set => Set(value); }

        public bool EmbeddedCopyProtectionEnable { get => Get<bool>(); set => Set(value); }

        public bool EmbeddedAspectRatioEnable { get => Get<bool>(); set => Set(value); }

        public bool EmbeddedBinaryGroupEnable { get => Get<bool>(); set => Set(value); }

        public ENODV2DVAPPLICATION_CGMS EmbeddedCopyProtectionConfig { get => Get<ENODV2DVAPPLICATION_CGMS>(); set => Set(value); }

        public int EmbeddedBinaryGroupConfig { get => Get<int>(); set => Set(value); }

        public void SetEmbeddedDateConfig(ENODV2DVAPPLICATION_EMBEDDEDUSE source, ENODV2DVAPPLICATION_EMBEDDEDTRACKUSE track, short days, short months, short years)
        {
            Call("SetEmbeddedDateConfig", source, track, days, months, years);
            dateConfig = (source, track, days, months, years);
        }

        public void GetEmbeddedDateConfig(ref ENODV2DVAPPLICATION_EMBEDDEDUSE source, ref ENODV2DVAPPLICATION_EMBEDDEDTRACKUSE track, ref short days, ref short months, ref short years)
        {
            Call("GetEmbeddedDateConfig");
            (source, track, days, months, years) = dateConfig;
        }

        public void SetEmbeddedTimeConfig(ENODV2DVAPPLICATION_EMBEDDEDUSE source, ENODV2DVAPPLICATION_EMBEDDEDTRACKUSE track, short hours, short minutes, short seconds, bool adjustDate)
        {
            Call("SetEmbeddedTimeConfig", source, track, hours, minutes, seconds, adjustDate);
            timeConfig = (source, track, hours, minutes, seconds, adjustDate);
        }

        public void GetEmbeddedTimeConfig(ref ENODV2DVAPPLICATION_EMBEDDEDUSE source, ref ENODV2DVAPPLICATION_EMBEDDEDTRACKUSE track, ref short hours, ref short minutes, ref short seconds, ref bool adjustDate)
        {
            Call("GetEmbeddedTimeConfig");
            (source, track, hours, minutes, seconds, adjustDate) = timeConfig;
        }

        public void SetEmbeddedTimecodeConfig(ENODV2DVAPPLICATION_EMBEDDEDUSE source, short hours, short minutes, short seconds, short frames)
        {
            Call("SetEmbeddedTimecodeConfig", source, hours, minutes, seconds, frames);
            timecodeConfig = (source, hours, minutes, seconds, frames);
        }

        public void GetEmbeddedTimecodeConfig(ref ENODV2DVAPPLICATION_EMBEDDEDUSE source, ref short hours, ref short minutes, ref short seconds, ref short frames)
        {
            Call("GetEmbeddedTimecodeConfig");
            (source, hours, minutes, seconds, frames) = timecodeConfig;
        }

        public void SetEmbeddedSceneDetectionConfig(bool useDefaultThreshold, short hours, short minutes, short seconds)
        {
            Call("SetEmbeddedSceneDetectionConfig", useDefaultThreshold, hours, minutes, seconds);
            sceneDetectionConfig = (useDefaultThreshold, hours, minutes, seconds);
        }

        public void GetEmbeddedSceneDetectionConfig(ref bool useDefaultThreshold, ref short hours, ref short minutes, ref short seconds)
        {
            Call("GetEmbeddedSceneDetectionConfig");
            (useDefaultThreshold, hours, minutes, seconds) = sceneDetectionConfig;
        }

        public void SetEmbeddedAspectRatioConfig(bool direction, short type)
        {
            Call("SetEmbeddedAspectRatioConfig", direction, type);
            aspectRatioConfig = (direction, type);
        }

        public void GetEmbeddedAspectRatioConfig(ref bool direction, ref short type)
        {
            Call("GetEmbeddedAspectRatioConfig");
            (direction, type) = aspectRatioConfig;
        }

        public int LogoMaxCount => 4;

        private void SetLogo(string field, uint index, object value)
        {
            Call("SetLogo" + field + "Ex", index, value);
            if (index >= LogoMaxCount)
            {
                throw new ArgumentOutOfRangeException(nameof(index));
            }
            settings["Logo" + field + index] = value;
        }

        public void SetLogoAppearanceEx(uint index, ENODV2DVAPPLICATION_LOGO_APPEARANCE appearance) => SetLogo("Appearance", index, appearance);

        public void SetLogoFilenameEx(uint index, string filename) => SetLogo("Filename", index, filename);

        public void SetLogoIsNTSCEx(uint index, bool isNTSC) => SetLogo("IsNTSC", index, isNTSC);

        public void SetLogoOriginModeEx(uint index, ENODV2DVAPPLICATION_LOGO_ORIGIN origin) => SetLogo("OriginMode", index, origin);

        public void SetLogoOriginXEx(uint index, int x) => SetLogo("OriginX", index, x);

        public void SetLogoOriginYEx(uint index, int y) => SetLogo("OriginY", index, y);

        public void SetLogoVisibleEx(uint index, bool visible) => SetLogo("Visible", index, visible);

        public bool EventsEnable { get => Get<bool>(); set => Set(value); }

        public ENODV2DVAPPLICATION_EVENTS EventFlags
        {
            get => Get<ENODV2DVAPPLICATION_EVENTS>();
            set
            {
                Console.WriteLine("EventFlags = " + value.Flags);
                settings["EventFlags"] = value;
            }
        }

        private static uint Bcd(long value)
        {
            return (uint)(value / 10 << 4 | value % 10);
        }

        private static uint Pack(uint pc1, uint pc2, uint pc3, uint pc4)
        {
            return pc1 | pc2 << 8 | pc3 << 16 | pc4 << 24;
        }

        /// <summary>
        /// The packs' four data bytes, PC1 lowest, in DV's BCD layout; bits that carry no value
        /// here are set, as DV marks no information.
        /// </summary>
        public ENODV2DVAPPLICATION_EMBEDDED_DATA PollEmbeddedData()
        {
            Call("PollEmbeddedData");
            long frame = FramesSince(runStart);
            DateTime now = DateTime.Now;
            var data = new ENODV2DVAPPLICATION_EMBEDDED_DATA();
            data.TitleTimeCodePack = Pack(Bcd(frame % FramesPerSecond), Bcd(frame / FramesPerSecond % 60), Bcd(frame / FramesPerSecond / 60 % 60), Bcd(frame / FramesPerSecond / 3600 % 24));
            data.VAuxRecDatePack = data.AAuxRecDatePack = Pack(0xFF, 0xC0 | Bcd(now.Day), 0xE0 | Bcd(now.Month), Bcd(now.Year % 100));
            data.VAuxRecTimePack = data.AAuxRecTimePack = Pack(0xFF, 0x80 | Bcd(now.Second), 0x80 | Bcd(now.Minute), 0xC0 | Bcd(now.Hour));
            return data;
        }

        /// <summary>
        /// The two BCD digits of one pack byte, its unused high bits masked off.
        /// </summary>
        private static int Digits(int pack, int pcByte, int mask)
        {
            int value = (int)((uint)pack >> (8 * (pcByte - 1))) & mask;
            return (value >> 4) * 10 + (value & 0xF);
        }

        public string RecDateToString(int pack)
        {
            Call("RecDateToString", pack);
            return $"{Digits(pack, 2, 0x3F):00}/{Digits(pack, 3, 0x1F):00}/{Digits(pack, 4, 0xFF):00}";
        }

        public string RecTimeToString(int pack)
        {
            Call("RecTimeToString", pack);
            return $"{Digits(pack, 4, 0x3F):00}:{Digits(pack, 3, 0x7F):00}:{Digits(pack, 2, 0x7F):00}";
        }

        public string TimecodeToString(bool dropFrame, int pack)
        {
            Call("TimecodeToString", dropFrame, pack);
            return $"{Digits(pack, 4, 0x3F):00}:{Digits(pack, 3, 0x7F):00}:{Digits(pack, 2, 0x7F):00}{(dropFrame ? ";" : ":")}{Digits(pack, 1, 0x3F):00}";
        }

        public void ClickDeviceControlButton(ENODV2DVAPPLICATION_TRANSPORT_CONTROL button, bool input)
        {
            Call("ClickDeviceControlButton", button, input);
            settings[input ? "InputDeckCommand" : "OutputDeckCommand"] = button;
        }

        public ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE GetDeviceControlTransportState(bool input)
        {
            Call("GetDeviceControlTransportState", input);
            var transportState = new ENODV2DVAPPLICATION_DEVICE_CONTROL_TRANSPORTSTATE();
            object command;
            if ((input ? CurrentInputDevice : CurrentOutputDevice) != null)
            {
                transportState.TransportStateFlags = (uint)EveryEnable;
                if (settings.TryGetValue(input ? "InputDeckCommand" : "OutputDeckCommand", out command))
                {
                    transportState.TransportStateFlags |= (uint)CommandSet[(int)command];
                }
            }
            return transportState;
        }

        /// <summary>
        /// The frames that went by while the processor was paused count as dropped.
        /// </summary>
        public void GetDroppedFrames(out int dropped, out int droppedNoItem)
        {
            Call("GetDroppedFrames");
            dropped = (int)(droppedFrames + (state == GRAPH_PAUSED ? FramesSince(pauseStart) : 0));
            droppedNoItem = 0;
        }
    }
}
