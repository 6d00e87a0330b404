/*
 * Carries a list of Substitution objects in one serializable value; that list is the only state,
 * set by the constructor or the property and read back unchanged.
 */
namespace JalteTia.IndexServer.subs {
using System.Collections.Generic;

	public class CheckinSubstitutionsInfo : ValueClass, byps.BSerializable {
	
		public static readonly long serialVersionUID = 699905353L;
	
		protected IList<Substitution> substitutionsValue;
	
		public CheckinSubstitutionsInfo()  {
		}
	
		public CheckinSubstitutionsInfo(IList<Substitution> substitutions)  {
			this.substitutionsValue = substitutions;
		}
	
		/// <summary>
		/// Copies the list reference, so this object and rhs share one list object.
		/// </summary>
		public CheckinSubstitutionsInfo(CheckinSubstitutionsInfo rhs) : base((ValueClass)rhs)  {
			this.substitutionsValue = rhs.substitutionsValue;
		}
	
		public IList<Substitution> substitutions { get {return substitutionsValue;} set {this.substitutionsValue = value;} }
	
	
	} // CheckinSubstitutionsInfo
}
