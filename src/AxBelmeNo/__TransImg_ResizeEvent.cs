/*
 * Holds the width and height passed to ResizeEvent subscribers through RaiseOnResizeEvent.
 */
namespace AxBelmeNo
{
public  class __TransImg_ResizeEvent {
public int width;
public int height;
public __TransImg_ResizeEvent(int width, int height) {
this.width = width;
this.height = height;

}
}
}
