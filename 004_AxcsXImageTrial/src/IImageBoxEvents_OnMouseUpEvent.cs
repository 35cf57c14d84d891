/*
 * Holds the button, shift state and coordinates of a mouse-up callback, in the same layout as
 * mouse-down.
 */
namespace AxcsXImageTrial
{
	public class IImageBoxEvents_OnMouseUpEvent
	{
		public short button;

		public short shiftState;

		public int x;

		public int y;

		public IImageBoxEvents_OnMouseUpEvent(short button, short shiftState, int x, int y)
		{
			this.button = button;
			this.shiftState = shiftState;
			this.x = x;
			this.y = y;
		}
	}
}
