/*
 * Groups the flags and column and row positions that describe a tabular data layout: whether dates
 * and times are present, where they sit, and where the first sample begins.
 */
using System.Drawing.Drawing2D;

namespace TalroRix.VI
{	
	/* Document
	 * 
	 * Structs to easily organize our data into properly named
	 * fields. The main reason is to get around an uninformative syntax 
	 * highlight errors in borland compiler with polymorphism.
	 * 
	 */
	
	/// <summary>
	/// Structs used by the static helper classes.
	/// </summary>
	internal struct FileInfo
	{
		public bool isFile    ;
		public bool hasDate   ;
		public bool hasTime   ;
		public int  dateCol   ;
		public int  timeCol   ;
		public int  firstSampleCol;
		public int  firstSampleRow;
	}//end struct
}//end namespace talrorix.vi
