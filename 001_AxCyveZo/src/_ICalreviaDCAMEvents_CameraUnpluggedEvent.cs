/*
 * Holds one short camera value, which the constructor stores exactly as passed, for the handlers
 * that receive it.
 */
namespace AxCyveZo
{
	public class _ICalreviaDCAMEvents_CameraUnpluggedEvent
	{
		
		public short camera;
		public _ICalreviaDCAMEvents_CameraUnpluggedEvent(short camera)
		{
			this.camera = camera;
		}
	}
	
}
