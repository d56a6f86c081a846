/*
 * Keeps the tester's persistent options in a nested XML-serializable object and feeds the
 * display-related ones to a native controller reached through an unmanaged pointer. The
 * constructor creates the controller first, then loads the settings file or falls back to
 * defaults, then pushes every stored value to the controller. Most setters write into m_Settings
 * and then call an Update method, which sends a whole group of values at once. Nothing reaches
 * disk until ApplySettings runs. DisplayHidden, ActiveTest and EvaluationMode live only in the
 * controller and are never saved.
 */
using System;
using System.Collections;
using System.Drawing;
using System.IO;
using System.Windows.Forms;
using System.Xml.Serialization;

namespace Alrivo.AT200
{
	public unsafe partial class VisualFunctionTester
	{
		/// <summary>
		/// What ApplySettings saves. Colours are kept as ARGB values, which XmlSerializer can write.
		/// </summary>
		public class Settings
		{
			public MeasurementSystem MeasurementSystem = MeasurementSystem.Metric;
			public bool MirrorDisplay;
			/// <summary>
			/// The default of 3 is in metres, and UpdateScale sends it to the controller together
			/// with both resolutions.
			/// </summary>
			public double ViewingDistance = 3;
			public bool HideDisplayOnStartup;
			public int DuochromeLeftColor = Color.Red.ToArgb();
			public int DuochromeRightColor = Color.Green.ToArgb();
			public int Monitor;
			public StereoType StereoType;
			public bool SwapStereoEyes;
			public ColorChannel LeftAnaglyphicColor = ColorChannel.Red;
			public ColorChannel RightAnaglyphicColor = ColorChannel.Cyan;
			public int StereoForeColor = Color.White.ToArgb();
			public int StereoBackColor = Color.Black.ToArgb();
			public double HorizontalResolution = 4000;
			public double VerticalResolution = 4000;
			/// <summary>
			/// These attributes let XmlSerializer write each element of the untyped ArrayList as
			/// its own element type and read it back as that type, so a FixationChart in this list
			/// comes back as a FixationChart rather than a plain Chart.
			/// </summary>
			[XmlArrayItem(typeof(Chart)), XmlArrayItem(typeof(FixationChart))]
			public ArrayList Charts = new ArrayList();
			/// <summary>
			/// Only FixationChart is declared for this list, so it is expected to hold
			/// FixationChart objects whenever it is serialized.
			/// </summary>
			[XmlArrayItem(typeof(FixationChart))]
			public ArrayList FixationCharts = new ArrayList();
			/// <summary>
			/// Starts empty rather than null, so OpenDevice always has a string to pass.
			/// </summary>
			public string DeviceNumber = "";
			public DeviceType DeviceType;
			/// <summary>
			/// The default is Size.Empty, which RequiresCalibration reads as "never calibrated".
			/// </summary>
			public Size CalibratedSize;
		}

		/// <summary>
		/// Every persistent property reads and writes through this object. It is replaced only in
		/// the constructor.
		/// </summary>
		private Settings m_Settings;

		public VisualFunctionTester()
		{
			m_Controller = vft.CController.Create();
			// XmlSerializer builds the object with its field initializers and then overwrites only
			// the elements present in the file, so a field missing from an older file keeps its
			// default. A malformed file makes the constructor throw.
			if (File.Exists(SettingsFile))
			{
				using (FileStream lStream = File.OpenRead(SettingsFile))
				{
					m_Settings = (Settings)new XmlSerializer(typeof(Settings)).Deserialize(lStream);
				}
			}
			else
			{
				m_Settings = new Settings();
			}
			// Loading bypasses the property setters, so each stored group is sent to the new
			// controller here, which needs m_Controller and m_Settings to be set already.
			UpdateMonitor();
			UpdateScale();
			UpdateDuochrome();
			UpdateStereo();
			// Hidden-on-startup is applied through the controller, and the active test is reset on
			// every start because it is not stored.
			DisplayHidden = HideDisplayOnStartup;
			ActiveTest = TestType.Default;
		}

		~VisualFunctionTester()
		{
			// ReleaseController nulls the pointer, so this does nothing if the controller was
			// already released.
			ReleaseController();
		}

		/// <summary>
		/// Built from HOME, which Mono's GetFolderPath reads only once at start-up.
		/// </summary>
		private static string SettingsFile
		{
			// HOME is read on every access, so changing it between constructions moves the file.
			// For example, HOME=/home/x gives /home/x/.config/Alrivo/AT20P/Settings.xml.
			get { return Path.Combine(Environment.GetEnvironmentVariable("HOME") ?? Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), ".config/Alrivo/AT20P/Settings.xml"); }
		}

		public MeasurementSystem MeasurementSystem
		{
			get { return m_Settings.MeasurementSystem; }
			// This setter stores the value only; the controller is not told. HideDisplayOnStartup,
			// DeviceNumber and DeviceType work the same way.
			set { m_Settings.MeasurementSystem = value; }
		}

		public bool MirrorDisplay
		{
			get { return m_Settings.MirrorDisplay; }
			// UpdateMonitor sends the monitor index and the mirror flag together, so changing
			// either one resends both.
			set { m_Settings.MirrorDisplay = value; UpdateMonitor(); }
		}

		/// <summary>
		/// In metres.
		/// </summary>
		public double ViewingDistance
		{
			get { return m_Settings.ViewingDistance; }
			set { m_Settings.ViewingDistance = value; UpdateScale(); }
		}

		public bool HideDisplayOnStartup
		{
			get { return m_Settings.HideDisplayOnStartup; }
			set { m_Settings.HideDisplayOnStartup = value; }
		}

		public Color DuochromeLeftColor
		{
			// Color.FromArgb returns an unnamed Color, which does not compare equal to a named one
			// such as Color.Red with ==. Compare the ToArgb values instead.
			get { return Color.FromArgb(m_Settings.DuochromeLeftColor); }
			set { m_Settings.DuochromeLeftColor = value.ToArgb(); UpdateDuochrome(); }
		}

		public Color DuochromeRightColor
		{
			get { return Color.FromArgb(m_Settings.DuochromeRightColor); }
			set { m_Settings.DuochromeRightColor = value.ToArgb(); UpdateDuochrome(); }
		}

		public int Monitor
		{
			get { return m_Settings.Monitor; }
			set { m_Settings.Monitor = value; UpdateMonitor(); }
		}

		public StereoType StereoType
		{
			get { return m_Settings.StereoType; }
			set { m_Settings.StereoType = value; UpdateStereo(); }
		}

		public bool SwapStereoEyes
		{
			get { return m_Settings.SwapStereoEyes; }
			set { m_Settings.SwapStereoEyes = value; UpdateStereo(); }
		}

		public ColorChannel LeftAnaglyphicColor
		{
			get { return m_Settings.LeftAnaglyphicColor; }
			set { m_Settings.LeftAnaglyphicColor = value; UpdateStereo(); }
		}

		public ColorChannel RightAnaglyphicColor
		{
			get { return m_Settings.RightAnaglyphicColor; }
			set { m_Settings.RightAnaglyphicColor = value; UpdateStereo(); }
		}

		public Color StereoForeColor
		{
			get { return Color.FromArgb(m_Settings.StereoForeColor); }
			set { m_Settings.StereoForeColor = value.ToArgb(); UpdateStereo(); }
		}

		public Color StereoBackColor
		{
			get { return Color.FromArgb(m_Settings.StereoBackColor); }
			set { m_Settings.StereoBackColor = value.ToArgb(); UpdateStereo(); }
		}

		/// <summary>
		/// Calibration panel pixels per metre.
		/// </summary>
		public double HorizontalResolution
		{
			get { return m_Settings.HorizontalResolution; }
			set { m_Settings.HorizontalResolution = value; UpdateScale(); }
		}

		public double VerticalResolution
		{
			get { return m_Settings.VerticalResolution; }
			set { m_Settings.VerticalResolution = value; UpdateScale(); }
		}

		/// <summary>
		/// Read and set as copies, so that a list being edited reaches the tester only when it is set.
		/// </summary>
		public ArrayList Charts
		{
			get { return CopyCharts(m_Settings.Charts); }
			set { m_Settings.Charts = CopyCharts(value); }
		}

		public ArrayList FixationCharts
		{
			get { return CopyCharts(m_Settings.FixationCharts); }
			set { m_Settings.FixationCharts = CopyCharts(value); }
		}

		private static ArrayList CopyCharts(ArrayList sCharts)
		{
			ArrayList lCopy = new ArrayList();
			// A null list, or an element that is not a Chart, throws here.
			foreach (Chart lChart in sCharts)
			{
				FixationChart lFixation = lChart as FixationChart;
				// A FixationChart is copied with its AutoDisplay flag. Every other element becomes
				// a plain Chart holding only Name and FileName. A null element throws when its
				// Name is read.
				lCopy.Add(lFixation == null ? new Chart { Name = lChart.Name, FileName = lChart.FileName } : new FixationChart { Name = lChart.Name, FileName = lChart.FileName, AutoDisplay = lFixation.AutoDisplay });
			}
			return lCopy;
		}

		public string DeviceNumber
		{
			get { return m_Settings.DeviceNumber; }
			set { m_Settings.DeviceNumber = value; }
		}

		public DeviceType DeviceType
		{
			get { return m_Settings.DeviceType; }
			set { m_Settings.DeviceType = value; }
		}

		public bool DisplayHidden
		{
			// These three properties go straight to the controller and are not kept in m_Settings.
			get { return m_Controller->Hidden; }
			set { m_Controller->SetHidden(value); }
		}

		public TestType ActiveTest
		{
			get { return (TestType)m_Controller->ActiveTest; }
			// The enum goes in as it is, and the controller's int is cast back to TestType on
			// reading.
			set { m_Controller->SetActiveTest(value); }
		}

		public bool EvaluationMode
		{
			get { return m_Controller->EvaluationMode; }
			set { m_Controller->SetEvaluationMode(value); }
		}

		public string BluetoothFriendlyName
		{
			get { return m_Controller->BluetoothFriendlyName(); }
		}

		public int CalibrationPanelWidth
		{
			get { return vft.CController.PanelWidth; }
		}

		public int CalibrationPanelHeight
		{
			get { return vft.CController.PanelHeight; }
		}

		/// <summary>
		/// True when no calibration is recorded, or its monitor is gone or has changed size.
		/// </summary>
		public bool RequiresCalibration
		{
			get
			{
				Screen[] lScreens = Screen.AllScreens;
				// Short-circuiting keeps lScreens from being indexed out of range. For example, an
				// empty size gives true; Monitor 1 with one screen gives true; a size calibrated
				// at 1920x1080 on a monitor now at 2560x1440 gives true.
				return m_Settings.CalibratedSize.IsEmpty || Monitor >= lScreens.Length || lScreens[Monitor].Bounds.Size != m_Settings.CalibratedSize;
			}
		}

		public void FocusDisplay()
		{
			m_Controller->Focus();
		}

		public void ApplySettings()
		{
			// File.Create truncates any existing file, so the whole m_Settings object is rewritten
			// each time.
			Directory.CreateDirectory(Path.GetDirectoryName(SettingsFile));
			using (FileStream lStream = File.Create(SettingsFile))
			{
				new XmlSerializer(typeof(Settings)).Serialize(lStream, m_Settings);
			}
		}

		public void SaveCalibrationDimensions()
		{
			// Only m_Settings changes here, so the size persists only after ApplySettings. A
			// Monitor index beyond the current screens throws.
			m_Settings.CalibratedSize = Screen.AllScreens[Monitor].Bounds.Size;
		}

		public void OpenDevice()
		{
			// The dongle check comes first, so no device call is made without one; the stored
			// DeviceType and DeviceNumber are then passed on.
			if (!m_Controller->HasDongle())
			{
				throw new NoDongleError();
			}
			m_Controller->OpenDevice(DeviceType, DeviceNumber);
		}

		public void CloseDevice()
		{
			m_Controller->CloseDevice();
		}

		private void ReleaseController()
		{
			// The null check and reset make a second release harmless.
			if (m_Controller != null)
			{
				vft.CController.Release(m_Controller);
				m_Controller = null;
			}
		}

		private void UpdateMonitor()
		{
			m_Controller->SetMonitor(Monitor, MirrorDisplay);
		}

		private void UpdateScale()
		{
			m_Controller->SetScale(ViewingDistance, HorizontalResolution, VerticalResolution);
		}

		private void UpdateDuochrome()
		{
			m_Controller->SetDuochrome(m_Settings.DuochromeLeftColor, m_Settings.DuochromeRightColor);
		}

		private void UpdateStereo()
		{
			// All six stereo values are resent on any single change, with the colours as raw ARGB
			// ints.
			m_Controller->SetStereo(StereoType, SwapStereoEyes, LeftAnaglyphicColor, RightAnaglyphicColor, m_Settings.StereoForeColor, m_Settings.StereoBackColor);
		}
	}
}
