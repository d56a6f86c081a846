namespace Alrivo.AT200
{
	public enum StereoType
	{
		Anaglyphic,
		Interlaced,
		NVidia
	}

	public enum MeasurementSystem
	{
		Imperial,
		Metric
	}

	public enum TestType
	{
		/// <summary>
		/// Values are explicit and skip 7, so give existing members the same numbers when adding new
		/// ones.
		/// </summary>
		Acuity = 0,
		XCyl = 1,
		Duochrome = 2,
		None = 3,
		Fog = 4,
		Binocular = 5,
		Default = 6,
		Gratings = 8,
		Contrast = 9,
		Staircase = 10,
		Chart = 11,
		Fixation = 12,
		Calibration = 13,
		StereoCalibration = 14
	}

	public enum DeviceType
	{
		AT200 = 0,
		SmartPhone = 2
	}

	public enum ColorChannel
	{
		Red = 1,
		Green = 2,
		Blue = 4,
		/// <summary>
		/// 6 is Green (2) plus Blue (4) as bit flags.
		/// </summary>
		Cyan = 6
	}
}
