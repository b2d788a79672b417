/*
 * Holds the button, shift and x, y values passed to MouseUpEvent subscribers through
 * RaiseOnMouseUpEvent.
 */
namespace AxBelmeNo
{
public  class __TransImg_MouseUpEvent {
public short button;
public short shift;
public float x;
public float y;
public __TransImg_MouseUpEvent(short button, short shift, float x, float y) {
this.button = button;
this.shift = shift;
this.x = x;
this.y = y;

}
}
}
