/*
 * Holds two short values, scrollX and scrollY, which the constructor stores unchanged in public
 * fields that handlers then read.
 */
namespace AxCyveZo
{
	public class _ICalreviaDCAMEvents_ScrollEvent
	{
		
		public short scrollX;
		
		public short scrollY;
		public _ICalreviaDCAMEvents_ScrollEvent(short scrollX, short scrollY)
		{
			this.scrollX = scrollX;
			this.scrollY = scrollY;
		}
	}
	
}
