// Stands in for the native controller that draws the tests on the patient display and talks to the
// handset over the PC's Bluetooth dongle. It keeps the display state it is handed and prints each
// call on standard error. AT200_DONGLE=none means no dongle; any other value is the handset's name.
using System;
using System.Runtime.InteropServices;

namespace vft
{
	public unsafe struct CController
	{
		public const int PanelWidth = 400;
		public const int PanelHeight = 400;

		public bool Hidden;
		public int Monitor;
		public bool Mirror;
		public int ActiveTest;
		public bool EvaluationMode;
		public double ViewingDistance;
		public double HorizontalResolution;
		public double VerticalResolution;
		public int DuochromeLeftColor;
		public int DuochromeRightColor;
		public int StereoType;
		public bool SwapStereoEyes;
		public int LeftAnaglyphicColor;
		public int RightAnaglyphicColor;
		public int StereoForeColor;
		public int StereoBackColor;
		public int DeviceType;
		public bool DeviceOpen;

		public static CController* Create()
		{
			CController* lController = (CController*)Marshal.AllocHGlobal(sizeof(CController));
			*lController = new CController();
			Log("Create");
			return lController;
		}

		public static void Release(CController* sController)
		{
			Log("Release");
			Marshal.FreeHGlobal((IntPtr)sController);
		}

		public void SetHidden(bool sHidden)
		{
			Hidden = sHidden;
			Log("SetHidden " + sHidden);
		}

		public void SetMonitor(int sMonitor, bool sMirror)
		{
			Monitor = sMonitor;
			Mirror = sMirror;
			Log("SetMonitor " + sMonitor + " mirror " + sMirror);
		}

		public void SetActiveTest(Enum sTest)
		{
			ActiveTest = Convert.ToInt32(sTest);
			Log("SetActiveTest " + sTest);
		}

		public void SetEvaluationMode(bool sEvaluationMode)
		{
			EvaluationMode = sEvaluationMode;
			Log("SetEvaluationMode " + sEvaluationMode);
		}

		public void SetScale(double sDistance, double sHorizontal, double sVertical)
		{
			ViewingDistance = sDistance;
			HorizontalResolution = sHorizontal;
			VerticalResolution = sVertical;
			Log("SetScale " + sDistance + " m " + sHorizontal + " x " + sVertical + " px/m");
		}

		public void SetDuochrome(int sLeft, int sRight)
		{
			DuochromeLeftColor = sLeft;
			DuochromeRightColor = sRight;
			Log("SetDuochrome " + sLeft.ToString("X8") + " " + sRight.ToString("X8"));
		}

		public void SetStereo(Enum sType, bool sSwap, Enum sLeft, Enum sRight, int sFore, int sBack)
		{
			StereoType = Convert.ToInt32(sType);
			SwapStereoEyes = sSwap;
			LeftAnaglyphicColor = Convert.ToInt32(sLeft);
			RightAnaglyphicColor = Convert.ToInt32(sRight);
			StereoForeColor = sFore;
			StereoBackColor = sBack;
			Log("SetStereo " + sType + " swap " + sSwap + " " + sLeft + "/" + sRight + " " + sFore.ToString("X8") + " on " + sBack.ToString("X8"));
		}

		public void Focus()
		{
			Log("Focus");
		}

		public bool HasDongle()
		{
			Log("HasDongle");
			return Environment.GetEnvironmentVariable("AT200_DONGLE") != "none";
		}

		public void OpenDevice(Enum sType, string sNumber)
		{
			DeviceType = Convert.ToInt32(sType);
			DeviceOpen = true;
			Log("OpenDevice " + sType + " " + sNumber);
		}

		public void CloseDevice()
		{
			DeviceOpen = false;
			Log("CloseDevice");
		}

		public string BluetoothFriendlyName()
		{
			Log("BluetoothFriendlyName");
			string lName = Environment.GetEnvironmentVariable("AT200_DONGLE");
			return lName == null || lName == "none" ? "" : lName;
		}

		private static void Log(string sText)
		{
			Console.Error.WriteLine("vft: " + sText);
		}
	}
}
