namespace SelraVia.Classification
{
	/// <summary>
	/// One category in the leaves of a decision tree: a name with its score and any tagged object.
	/// </summary>
	public interface ICategory
	{
		/// <summary>Gets/Sets any object to tag.</summary>
		object Tag { get; set; }

		/// <summary>Gets/Sets the score of this category.</summary>
		double Score { get; set; }

		/// <summary>Gets/Sets the category name.</summary>
		string Name { get; set; }
	}
}
