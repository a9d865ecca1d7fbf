/*
 * Holds one int frame value, which the constructor stores as given and handlers read from the
 * public field.
 */
namespace AxCyveZo
{
	public class _ICalreviaDCAMEvents_FrameLoadedEvent
	{
		
		public int frame;
		public _ICalreviaDCAMEvents_FrameLoadedEvent(int frame)
		{
			this.frame = frame;
		}
	}
	
}
