namespace STOCKCHARTXLib
{
	/// <summary>
	/// The side of the chart that holds the value scale. Most forms assign the number 2 (right).
	/// </summary>
	public enum ScaleAlignmentType
	{
		scLeft = 1,
		scAlignRight = 2
	}
}
