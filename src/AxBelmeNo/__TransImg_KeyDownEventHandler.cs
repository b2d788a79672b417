/*
 * Handler signature for AxTransImg.KeyDownEvent, which receives a __TransImg_KeyDownEvent.
 */
namespace AxBelmeNo
{
public delegate void __TransImg_KeyDownEventHandler(object sender, __TransImg_KeyDownEvent e);
}
