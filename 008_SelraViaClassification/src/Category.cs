using System;
using System.Collections;

namespace SelraVia.Classification
{
	/// <summary>
	/// Represets one category in the leaves of a decision tree.
	/// </summary>
	[Serializable]
	public class Category:ICategory,IComparable,IComparer
	{
		private object m_Tag=null;
		private string m_Name=null;
		private double m_Score;

		/// <summary>Initiates a new instance.
		/// </summary>
		/// <param name='name'>The category name.</param>
		/// <param name='score'>The score of this category.</param>
		public Category(string name,double score)
		{
			if(name==null)
				throw new ArgumentNullException("name");
			m_Name=name;
			m_Score=score;
		}
		/// <summary>
		/// Compares to an instance of <see cref="Category"/> or a <see cref="double"/>
		/// </summary>
		/// <param name="obj">The object to compare to</param>
		/// <returns>For a <see cref="Category"/>: returns 1 if <paramref name="obj"/> has a higher score,
		/// -1 if it has a lower score and 0 if both scores are equal.
		/// Otherwise the score of this category is compared to <paramref name="obj"/>.
		/// </returns>
		public int CompareTo(object obj)
		{
			// Anything that is not a Category goes to double.CompareTo(object), which sorts
			// ascending, returns 1 for null and throws ArgumentException for any non-double.
			Category c=obj as Category;
			if(c!=null)
			{
				// The order is reversed here, so sorting by this method puts the higher score
				// first. A NaN score on either side matches neither test and counts as equal.
				if(c.Score>m_Score)
					return 1;
				else if(c.Score<m_Score)
					return -1;
				else
					return 0;
			}
			else
				return m_Score.CompareTo(obj);
		}
		/// <summary>
		///  Compares two instances of <see cref="Category"/>
		/// </summary>
		/// <param name="x">The first <see cref="Category"/> instance</param>
		/// <param name="y">The second <see cref="Category"/> instance</param>
		/// <returns>Returns -1 if <paramref name="x"/> has a lower score than <paramref name="y"/>.
		/// Returns 0 if <paramref name="x"/> has the same score as <paramref name="y"/> or
		/// if <paramref name="x"/> or <paramref name="y"/> is not an instance of <see cref="Category"/>.
		/// Returns 1 if <paramref name="x"/> has a higher score than <paramref name="y"/>. 
		/// </returns>
		public int Compare(object x, object y)
		{
			Category cx=x as Category;
			Category cy=y as Category;
			if(cx!=null && cy!=null)
			{
				if(cx.Score>cy.Score)
					return 1;
				else if(cx.Score<cy.Score)
					return -1;
			}
			// Reached on equal scores, on a NaN score, or when either argument is null or not a
			// Category. Otherwise the order is ascending, unlike CompareTo.
			return 0;
		}
		/// <summary>
		/// Gets a string representation of this category.
		/// </summary>
		/// <returns>The string representation of this category.</returns>
		public override string ToString ()
		{
			// F uses two decimals and the current culture's separator, so a score of 0.5 prints as
			// [name:0.50].
			return string.Format("[{0}:{1,0:F}]",m_Name,m_Score);
		}

		#region ICategory Members
		/// <summary>
		/// Gets/Sets any object to tag.
		/// </summary>
		/// <value>Any object.</value>
		public object Tag
		{
			get
			{
				return m_Tag;
			}
			set
			{
				m_Tag=value;
			}
		}

		/// <summary>
		/// Gets/Sets the score of this category.
		/// </summary>
		/// <value>The category's score.</value>
		public double Score
		{
			get
			{
				return m_Score;
			}
			set
			{
				m_Score = value;
			}
		}

		/// <summary>
		/// Gets/Sets the category name.
		/// </summary>
		/// <value>The category name.</value>
		public string Name
		{
			get
			{
				return m_Name;
			}
			set
			{
				if(m_Name==null)
					throw new ArgumentNullException("value");
				m_Name = value;
			}
		}

		#endregion
	}
}
