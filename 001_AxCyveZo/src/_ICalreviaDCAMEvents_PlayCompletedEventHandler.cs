/*
 * Declares the handler shape: a method receiving the sender object and a
 * _ICalreviaDCAMEvents_PlayCompletedEvent.
 */
namespace AxCyveZo
{
	public delegate void _ICalreviaDCAMEvents_PlayCompletedEventHandler(object sender, _ICalreviaDCAMEvents_PlayCompletedEvent e);
}
