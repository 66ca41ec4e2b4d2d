namespace STOCKCHARTXLib
{
	/// <summary>
	/// The numbers are the ones the forms cast (CType(19, Indicator) is MACD, and so on).
	/// </summary>
	public enum Indicator
	{
		indSimpleMovingAverage = 0,
		indWilliamsPctR = 8,
		indVolumeOscillator = 10,
		indMACD = 19,
		indCommodityChannelIndex = 33,
		indBollingerBands = 42,
		indMoneyFlowIndex = 50,
		indRelativeStrengthIndex = 54,
		indStochasticOscillator = 56,
		indStochasticMomentumIndex = 57,
		indMACDHistogram = 62,
		indCustomIndicator = 63
	}
}
