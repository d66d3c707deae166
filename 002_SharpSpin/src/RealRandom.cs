using System;

namespace SharpSpin
{
	/// <summary>
	/// Dead simple random number generator. 
	/// </summary>
	public class RealRandom :IRandomizer
	{
		/// <summary>
		/// One shared generator for every instance, since separate Random objects created close
		/// together can repeat the same sequence.
		/// </summary>
		private static readonly Random random = new Random();

		/// <summary>
		/// Generates a random number between 0 and max value 
		/// </summary>
		/// <returns>A random integer value. </returns>
		/// <param name="max">Max.</param>
		public int Generate(int max)
		{
			// Random is not thread safe, so concurrent calls lock it.
			lock (random)
			{
				return random.Next (0, max);
			}
		}
	}
}
