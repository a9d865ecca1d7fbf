/*
 * Declares the handler shape: a method receiving the sender object and a
 * _ICalreviaDCAMEvents_CameraUnpluggedEvent.
 */
namespace AxCyveZo
{
	public delegate void _ICalreviaDCAMEvents_CameraUnpluggedEventHandler(object sender, _ICalreviaDCAMEvents_CameraUnpluggedEvent e);
}
