/*
 * Holds one short camera value, which the constructor stores exactly as passed, for the handlers
 * that receive it.
 */
namespace AxCyveZo
{
	public class _ICalreviaDCAMEvents_CameraPluggedEvent
	{
		
		public short camera;
		public _ICalreviaDCAMEvents_CameraPluggedEvent(short camera)
		{
			this.camera = camera;
		}
	}
	
}
