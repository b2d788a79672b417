/*
 * Handler signature for AxTransImg.ResizeEvent, which receives a __TransImg_ResizeEvent.
 */
namespace AxBelmeNo
{
public delegate void __TransImg_ResizeEventHandler(object sender, __TransImg_ResizeEvent e);
}
