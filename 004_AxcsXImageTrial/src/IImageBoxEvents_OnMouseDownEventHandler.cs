/*
 * Handler signature taking a sender and an IImageBoxEvents_OnMouseDownEvent.
 */
namespace AxcsXImageTrial
{
	public delegate void IImageBoxEvents_OnMouseDownEventHandler(object sender, IImageBoxEvents_OnMouseDownEvent e);
}
