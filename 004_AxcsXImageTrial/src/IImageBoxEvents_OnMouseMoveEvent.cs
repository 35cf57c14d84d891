/*
 * Carries the shift state and coordinates of a mouse move; unlike the press events, it has no
 * button.
 */
namespace AxcsXImageTrial
{
	public class IImageBoxEvents_OnMouseMoveEvent
	{
		public short shiftState;

		public int x;

		public int y;

		public IImageBoxEvents_OnMouseMoveEvent(short shiftState, int x, int y)
		{
			this.shiftState = shiftState;
			this.x = x;
			this.y = y;
		}
	}
}
