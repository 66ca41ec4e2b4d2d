namespace STOCKCHARTXLib
{
	/// <summary>
	/// What an item event (ItemLeftClick and the like) reports under the pointer: the *_ITEM
	/// members are series and lines, the *_OBJECT members are drawn objects. 604 is a line study
	/// (the forms cast that number for ObjectFillStyle and ObjectZOrder).
	/// </summary>
	public enum ObjectType
	{
		SERIES_ITEM = 1,
		TREND_LINE_ITEM,
		HORIZ_LINE_ITEM,
		VERT_LINE_ITEM,
		STUDY_LINE_ITEM,
		TEXT_OBJECT = 601,
		SYMBOL_OBJECT,
		TREND_LINE_OBJECT,
		LINE_STUDY_OBJECT
	}
}
