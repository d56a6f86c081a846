/*
 * Runs xUnit tests against VisualFunctionTester, pointing HOME at a fresh temporary folder before
 * each one so that SettingsFile names a file that does not exist yet and every new instance starts
 * from defaults.
 */
using System;
using System.IO;
using Xunit;

namespace Alrivo.AT200.Tests
{
	public class VisualFunctionTesterTests
	{
		public VisualFunctionTesterTests()
		{
			// Each test starts with no saved settings and leaves the user's own alone.
			string lHome = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString());
			// SettingsFile reads HOME on every access, so this redirect covers both loading and
			// saving.
			Environment.SetEnvironmentVariable("HOME", lHome);
		}

		[Fact]
		public void SettingsAreKeptAcrossInstancesByApplySettings()
		{
			VisualFunctionTester lTester = new VisualFunctionTester();
			lTester.ViewingDistance = 2.5;
			lTester.DeviceNumber = "SMART PHONE";
			lTester.StereoBackColor = System.Drawing.Color.Blue;
			lTester.FixationCharts = new System.Collections.ArrayList { new FixationChart { Name = "Cross", FileName = "cross.bmp", AutoDisplay = true } };
			lTester.ApplySettings();
			lTester.Dispose();

			// The second instance can only see these values by loading the file that ApplySettings
			// wrote. The colour is compared as ARGB because the reloaded Color has no name.
			lTester = new VisualFunctionTester();
			Assert.Equal(2.5, lTester.ViewingDistance);
			Assert.Equal("SMART PHONE", lTester.DeviceNumber);
			Assert.Equal(System.Drawing.Color.Blue.ToArgb(), lTester.StereoBackColor.ToArgb());
			// This passes only if the XmlArrayItem attribute kept the element's FixationChart type
			// through the file.
			FixationChart lChart = Assert.IsType<FixationChart>(Assert.Single(lTester.FixationCharts));
			Assert.Equal("cross.bmp", lChart.FileName);
			Assert.True(lChart.AutoDisplay);
			lTester.Dispose();
		}

		[Fact]
		public void RequiresCalibrationUntilDimensionsAreSaved()
		{
			VisualFunctionTester lTester = new VisualFunctionTester();
			// Fresh settings have an empty CalibratedSize.
			Assert.True(lTester.RequiresCalibration);
			lTester.SaveCalibrationDimensions();
			// This needs at least one screen, since Monitor 0 indexes Screen.AllScreens.
			Assert.False(lTester.RequiresCalibration);
			lTester.Dispose();
		}

		[Fact]
		public void OpenDeviceWithoutDongleThrowsNoDongleError()
		{
			// The stub reports no dongle for "none". The variable is cleared in finally so that
			// later tests are not affected.
			Environment.SetEnvironmentVariable("AT200_DONGLE", "none");
			VisualFunctionTester lTester = new VisualFunctionTester();
			try
			{
				Assert.Throws<NoDongleError>(() => lTester.OpenDevice());
			}
			finally
			{
				Environment.SetEnvironmentVariable("AT200_DONGLE", null);
				lTester.Dispose();
			}
		}

		[Fact]
		public void DisplayNameFallsBackToMACAddress()
		{
			DeviceNumber lDevice = new DeviceNumber { FriendlyName = "", MACAddress = "00:11:22:33:44:55" };
			Assert.Equal("00:11:22:33:44:55", lDevice.DisplayName);
		}
	}
}
