/*
 * Wraps a list of guid strings in a serializable value; the list is stored and returned as given,
 * with no check for null, empty or duplicate entries.
 */
namespace JalteTia.IndexServer.subs {
using System.Collections.Generic;

	public class DeleteSubstitutionsInfo : ValueClass, byps.BSerializable {
	
		public static readonly long serialVersionUID = 1198747782L;
	
		protected IList<string> substitutionGuidsValue;
	
		public DeleteSubstitutionsInfo()  {
		}
	
		public DeleteSubstitutionsInfo(IList<string> substitutionGuids)  {
			this.substitutionGuidsValue = substitutionGuids;
		}
	
		/// <summary>
		/// The copy shares rhs's list object.
		/// </summary>
		public DeleteSubstitutionsInfo(DeleteSubstitutionsInfo rhs) : base((ValueClass)rhs)  {
			this.substitutionGuidsValue = rhs.substitutionGuidsValue;
		}
	
		public IList<string> substitutionGuids { get {return substitutionGuidsValue;} set {this.substitutionGuidsValue = value;} }
	
	
	} // DeleteSubstitutionsInfo
}
