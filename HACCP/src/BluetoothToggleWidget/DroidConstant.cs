/*
 * Holds one shared string constant naming a Bluetooth on/off message.
 */
using Android.Bluetooth;
using Android.Content;

namespace BluetoothToggleWidget
{
	public static class DroidConstant
	{
		public const string DEVICE_BLUETOOTH_ONOFF_MESSAGE = "Bluetooth on/off message";
	}
}
