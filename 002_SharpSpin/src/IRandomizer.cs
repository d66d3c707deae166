namespace SharpSpin
{
	/// <summary>
	/// Interface for creating a randomizer used by the SharpSpin.Spinner class. 
	/// </summary>
	public interface IRandomizer
	{
		/// <summary>
		/// Must return a value from 0 up to but not including max.
		/// </summary>
		int Generate(int max);
	}
}
