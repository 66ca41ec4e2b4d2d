namespace STOCKCHARTXLib
{
	/// <summary>
	/// How a drawn object is filled. The forms pass it only as a number: 1 fills the object, any
	/// other value leaves it an outline.
	/// </summary>
	public enum FillStyle
	{
	}
}
