/*
 * Holds an int frames count, which the constructor stores as given and handlers read from the
 * public field.
 */
namespace AxCyveZo
{
	public class _ICalreviaDCAMEvents_PlayCompletedEvent
	{
		
		public int frames;
		public _ICalreviaDCAMEvents_PlayCompletedEvent(int frames)
		{
			this.frames = frames;
		}
	}
	
}
