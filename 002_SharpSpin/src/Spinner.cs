using System;

namespace SharpSpin
{
	/// <summary>
	/// Text spinner used to process {spinnable|text|values} for 
	/// text spinning. 
	/// </summary>
	public static class Spinner
	{
		/// <summary>
		/// Character constants for processing stuff. 
		/// </summary>
		private const char OPEN_BRACE = '{';
		private const char CLOSE_BRACE = '}';
		private const char DELIMITER = '|';
		public static IRandomizer Randomizer = new RealRandom();

		/// <summary>
		/// Keep track of the number of possible texts on demand. 
		/// </summary>
		public static int permutations = 1;
		public static string Spin(string content)
		{
			if (content == null) throw new ArgumentException ("Text content to spin is required.");

			int firstIndex = content.IndexOf (OPEN_BRACE);
			int lastIndex = content.IndexOf(CLOSE_BRACE);
			if (firstIndex == -1 && lastIndex == -1 ||
			   firstIndex == -1 || lastIndex < firstIndex) return content;

			// Everything after the first open brace is spun first, so nested groups resolve before
			// this one is split.
			string newContent = content.Substring (firstIndex + 1, content.Length - (firstIndex + 1));

			/* Recursive Step - this step results in the innermost portion of the 
			   spin block being spun first. */
			string spunPortion = Spin (newContent);

			/* No spun portion found and ends unbalanced. */
			lastIndex = spunPortion.IndexOf (CLOSE_BRACE);
			// After the inner spin, the first close brace ends this group; with none left the
			// braces are unbalanced.
			if (lastIndex == -1) throw new FormatException ("Unbalanced brace.");

			/* Split out the randomly sortable text values and keep track
			 * of how many more possible results we have for each listed 
			 * value. */
			string[] options = spunPortion.Substring (0, lastIndex).Split(DELIMITER);
			// Grows on every group across calls until reset, e.g. groups of 2 and 3 options give
			// 6.
			permutations *= options.Length;

			/* Generate a random index for selecting the text value, 
			 * grab the stuff in front of the first index, and keep
			 * going until we reach the end. */
			int randomIndex = Randomizer.Generate (options.Length);
			string middleText = options [randomIndex];
			// Text before the brace comes from the unspun input, since no brace precedes it.
			string beginningText = content.Substring (0, firstIndex);
			// The rest after this group is spun again so later sibling groups are handled.
			string endText = Spin (spunPortion.Substring (lastIndex + 1, spunPortion.Length - (lastIndex + 1)));

			return beginningText + middleText + endText;
		}

		/// <summary>
		/// Resets the permutations counter and returns its default value. 
		/// </summary>
		/// <returns>The permutations number.</returns>
		/// <param name="content">Content.</param>
		public static int GetPermutationsNum(string content) {
			// Only resets the counter; the content argument is ignored.
			permutations = 1;
			return permutations;
		}

		/// <summary>
		/// Resets the permutations. This causes the Spin method to default its Random
		/// implementation to the build in SharpSpin.RealRandom. 
		/// 
		/// Does the same thing as GetPermutationsNum for right now.
		/// </summary>
		/// <returns>Returns the default permutations count (1).</returns>
		public static int ResetPermutations() {
			// Replaces any custom randomizer plugged in by callers.
			Randomizer = new RealRandom ();
			return GetPermutationsNum (null);
		}
	}
}
