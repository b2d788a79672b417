/*
 * Handler signature for AxTransImg.MouseUpEvent, which receives a __TransImg_MouseUpEvent.
 */
namespace AxBelmeNo
{
public delegate void __TransImg_MouseUpEventHandler(object sender, __TransImg_MouseUpEvent e);
}
