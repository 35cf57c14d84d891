/*
 * Holds the button, shift state and coordinates of a mouse-down callback, copied unchanged into
 * public fields.
 */
namespace AxcsXImageTrial
{
	public class IImageBoxEvents_OnMouseDownEvent
	{
		public short button;

		public short shiftState;

		public int x;

		public int y;

		public IImageBoxEvents_OnMouseDownEvent(short button, short shiftState, int x, int y)
		{
			this.button = button;
			this.shiftState = shiftState;
			this.x = x;
			this.y = y;
		}
	}
}
