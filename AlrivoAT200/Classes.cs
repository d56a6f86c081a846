/*
 * Plain data holders for charts, fixation charts with an auto-display flag, and devices identified
 * by friendly, Bluetooth and MAC names.
 */
namespace Alrivo.AT200
{
	public class Chart
	{
		public string Name;
		public string FileName;
	}

	public class FixationChart : Chart
	{
		public bool AutoDisplay;
	}

	public class DeviceNumber
	{
		private string m_FriendlyName;

		private string m_MACAddress;

		private string m_BluetoothFriendlyName;

		public string FriendlyName
		{
			get { return m_FriendlyName; }
			set { m_FriendlyName = value; }
		}

		public string MACAddress
		{
			get { return m_MACAddress; }
			set { m_MACAddress = value; }
		}

		public string DisplayName
		{
			get
			{
				// A null or empty friendly name falls back to the MAC address, which may itself be
				// null.
				if (m_FriendlyName == null || m_FriendlyName.Length == 0)
				{
					return m_MACAddress;
				}
				else
				{
					return m_FriendlyName;
				}
			}
		}

		public string BluetoothFriendlyName
		{
			get { return m_BluetoothFriendlyName; }
			set { m_BluetoothFriendlyName = value; }
		}
	}
}
