/*
 * Declares the handler shape: a method receiving the sender object and a
 * _ICalreviaDCAMEvents_FrameLoadedEvent.
 */
namespace AxCyveZo
{
	public delegate void _ICalreviaDCAMEvents_FrameLoadedEventHandler(object sender, _ICalreviaDCAMEvents_FrameLoadedEvent e);
}
