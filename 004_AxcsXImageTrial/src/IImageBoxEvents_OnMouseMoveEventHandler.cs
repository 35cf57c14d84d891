/*
 * Handler signature taking a sender and an IImageBoxEvents_OnMouseMoveEvent.
 */
namespace AxcsXImageTrial
{
	public delegate void IImageBoxEvents_OnMouseMoveEventHandler(object sender, IImageBoxEvents_OnMouseMoveEvent e);
}
