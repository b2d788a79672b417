/*
 * Holds the button, shift and x, y values passed to MouseDownEvent subscribers through
 * RaiseOnMouseDownEvent.
 */
namespace AxBelmeNo
{
public  class __TransImg_MouseDownEvent {
public short button;
public short shift;
public float x;
public float y;
public __TransImg_MouseDownEvent(short button, short shift, float x, float y) {
this.button = button;
this.shift = shift;
this.x = x;
this.y = y;

}
}
}
