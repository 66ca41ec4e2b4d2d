/*
 * Lists line study kinds with a fixed Guid for COM interop; values count from zero in declaration
 * order, so reordering renumbers them.
 */
using System;
using System.Runtime.InteropServices;

namespace STOCKCHARTXLib
{
	[Guid("F24289D1-3AD6-436D-7355-74EF8CCE07D7")]
	public enum StudyType
	{
		lsEllipse,
		lsRectangle,
		lsTrendLine,
		lsSpeedLines,
		lsGannFan,
		lsFibonacciArcs,
		lsFibonacciFan,
		lsFibonacciRetracements,
		lsFibonacciTimeZones,
		lsTironeLevels,
		lsQuadrantLines,
		lsRaffRegression,
		lsErrorChannel
	}
}
