/*
 * Values for the BorderStyle property: default numbering makes None 0 and FixedSingle 1.
 */
using System.Runtime.InteropServices;

namespace BelmeNo
{
	[Guid("6C09102C-BB86-11D1-A87F-FCA10FDB3241")]
	public enum eBorderStyle
	{
		None,
		FixedSingle
	}
}
