/*
 * Holds the keyCode and shift values passed to KeyUpEvent subscribers.
 */
namespace AxBelmeNo
{
public  class __TransImg_KeyUpEvent {
public short keyCode;
public short shift;
public __TransImg_KeyUpEvent(short keyCode, short shift) {
this.keyCode = keyCode;
this.shift = shift;

}
}
}
