/*
 * Handler signature for AxTransImg.MouseDownEvent, which receives a __TransImg_MouseDownEvent.
 */
namespace AxBelmeNo
{
public delegate void __TransImg_MouseDownEventHandler(object sender, __TransImg_MouseDownEvent e);
}
