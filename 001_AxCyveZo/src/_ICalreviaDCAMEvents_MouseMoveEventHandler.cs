/*
 * Declares the handler shape: a method receiving the sender object and a
 * _ICalreviaDCAMEvents_MouseMoveEvent.
 */
namespace AxCyveZo
{
	public delegate void _ICalreviaDCAMEvents_MouseMoveEventHandler(object sender, _ICalreviaDCAMEvents_MouseMoveEvent e);
}
