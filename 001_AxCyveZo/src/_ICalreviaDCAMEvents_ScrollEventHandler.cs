/*
 * Declares the handler shape: a method receiving the sender object and a
 * _ICalreviaDCAMEvents_ScrollEvent.
 */
namespace AxCyveZo
{
	public delegate void _ICalreviaDCAMEvents_ScrollEventHandler(object sender, _ICalreviaDCAMEvents_ScrollEvent e);
}
