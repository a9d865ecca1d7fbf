/*
 * Holds a short x and y coordinate pair, which the constructor stores unchanged in two public
 * fields.
 */
namespace AxCyveZo
{
	public class _ICalreviaDCAMEvents_MouseUpEvent
	{
		
		public short x;
		
		public short y;
		public _ICalreviaDCAMEvents_MouseUpEvent(short x, short y)
		{
			this.x = x;
			this.y = y;
		}
	}
	
}
