namespace STOCKCHARTXLib
{
	/// <summary>
	/// The kind of a parameter shown in the custom indicator dialog. The forms pass it only as a
	/// number (CType(9, ParamType)), so no member is named here.
	/// </summary>
	public enum ParamType
	{
	}
}
