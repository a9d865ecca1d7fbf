/*
 * Holds an int frames count, which the constructor stores as given and handlers read from the
 * public field.
 */
namespace AxCyveZo
{
	public class _ICalreviaDCAMEvents_CaptureCompletedEvent
	{
		
		public int frames;
		public _ICalreviaDCAMEvents_CaptureCompletedEvent(int frames)
		{
			this.frames = frames;
		}
	}
	
}
