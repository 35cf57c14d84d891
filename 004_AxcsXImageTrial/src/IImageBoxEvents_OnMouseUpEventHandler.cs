/*
 * Handler signature taking a sender and an IImageBoxEvents_OnMouseUpEvent.
 */
namespace AxcsXImageTrial
{
	public delegate void IImageBoxEvents_OnMouseUpEventHandler(object sender, IImageBoxEvents_OnMouseUpEvent e);
}
