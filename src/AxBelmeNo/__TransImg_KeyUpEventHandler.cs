/*
 * Handler signature for AxTransImg.KeyUpEvent, which receives a __TransImg_KeyUpEvent.
 */
namespace AxBelmeNo
{
public delegate void __TransImg_KeyUpEventHandler(object sender, __TransImg_KeyUpEvent e);
}
