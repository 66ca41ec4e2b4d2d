namespace STOCKCHARTXLib
{
	/// <summary>
	/// The forms also pass these as numbers: 501 for the open/high/low/close series of a symbol,
	/// 503 for its volume.
	/// </summary>
	public enum SeriesType
	{
		stCandleChart = 501,
		stStockBarChart = 502,
		stVolumeChart = 503
	}
}
