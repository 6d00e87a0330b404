/*
 * Returns substitutions as two lists, full Substitution objects and guid strings, each stored and
 * read back as given.
 */
namespace JalteTia.IndexServer.subs {
using System.Collections.Generic;

public class SubstitutionsResult : ValueClass, byps.BSerializable {
	
		public static readonly long serialVersionUID = 954316611L;
	
		/// <summary>
		/// Nothing keeps the two lists the same length or in matching order; either may be null,
		/// and the parameterless constructor leaves both null.
		/// </summary>
		protected IList<Substitution> substitutionsValue;
		protected IList<string> substitutionGuidsValue;
	
		public SubstitutionsResult()  {
		}
	
		public SubstitutionsResult(IList<Substitution> substitutions, IList<string> substitutionGuids)  {
			this.substitutionsValue = substitutions;
			this.substitutionGuidsValue = substitutionGuids;
		}
	
		/// <summary>
		/// Both lists are shared with rhs.
		/// </summary>
		public SubstitutionsResult(SubstitutionsResult rhs) : base((ValueClass)rhs)  {
			this.substitutionsValue = rhs.substitutionsValue;
			this.substitutionGuidsValue = rhs.substitutionGuidsValue;
		}
	
		public IList<Substitution> substitutions { get {return substitutionsValue;} set {this.substitutionsValue = value;} }
		public IList<string> substitutionGuids { get {return substitutionGuidsValue;} set {this.substitutionGuidsValue = value;} }
	
	
	} // SubstitutionsResult
}
