// Stand-in for the VB6 runtime type library's MousePointerConstants enum, which no package serves.
// The values are Visual Basic 6's mouse pointer constants; the control receives them as plain ints.
namespace VBRUN
{
	public enum MousePointerConstants
	{
		vbDefault = 0,
		vbArrow = 1,
		vbCrosshair = 2,
		vbIbeam = 3,
		vbIconPointer = 4,
		vbSizePointer = 5,
		vbSizeNESW = 6,
		vbSizeNS = 7,
		vbSizeNWSE = 8,
		vbSizeWE = 9,
		vbUpArrow = 10,
		vbHourglass = 11,
		vbNoDrop = 12,
		vbArrowHourglass = 13,
		vbArrowQuestion = 14,
		vbSizeAll = 15,
		vbCustom = 99
	}
}
