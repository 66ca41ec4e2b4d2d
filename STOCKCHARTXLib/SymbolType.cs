/*
 * Symbol object kinds for COM, numbered 1 to 3, then 5 to 7.
 */
using System;
using System.Runtime.InteropServices;

namespace STOCKCHARTXLib
{
	[Guid("F24289D5-3AD6-436D-9355-92EF8CCE00D1")]
	public enum SymbolType
	{
		soBuySymbolObject = 1,
		soSellSymbolObject,
		soExitSymbolObject,
		soExitLongSymbolObject = 5,
		soExitShortSymbolObject,
		soSignalSymbolObject
	}
}
