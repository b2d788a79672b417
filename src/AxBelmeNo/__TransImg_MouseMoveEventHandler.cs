/*
 * Handler signature for AxTransImg.MouseMoveEvent, which receives a __TransImg_MouseMoveEvent.
 */
namespace AxBelmeNo
{
public delegate void __TransImg_MouseMoveEventHandler(object sender, __TransImg_MouseMoveEvent e);
}
