/*
 * Holds the keyCode and shift values passed to KeyDownEvent subscribers.
 */
namespace AxBelmeNo
{
public  class __TransImg_KeyDownEvent {
public short keyCode;
public short shift;
public __TransImg_KeyDownEvent(short keyCode, short shift) {
this.keyCode = keyCode;
this.shift = shift;

}
}
}
