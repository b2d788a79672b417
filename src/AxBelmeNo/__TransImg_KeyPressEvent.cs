/*
 * Holds the keyAscii value passed to KeyPressEvent subscribers through RaiseOnKeyPressEvent.
 */
namespace AxBelmeNo
{
public  class __TransImg_KeyPressEvent {
public short keyAscii;
public __TransImg_KeyPressEvent(short keyAscii) {
this.keyAscii = keyAscii;

}
}
}
