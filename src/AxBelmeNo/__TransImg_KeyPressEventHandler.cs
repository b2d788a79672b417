/*
 * Handler signature for AxTransImg.KeyPressEvent, which receives a __TransImg_KeyPressEvent.
 */
namespace AxBelmeNo
{
public delegate void __TransImg_KeyPressEventHandler(object sender, __TransImg_KeyPressEvent e);
}
