/*
 * Groups the values for forwarding one substitution: its guid, the new substitute's id and name, a
 * list of SubstitutionPeriod objects and a bool flag. Everything is stored as passed and read back
 * through the properties; no field is checked or derived.
 */
namespace JalteTia.IndexServer.subs {
using System.Collections.Generic;

	public class ForwardSubstitutionInfo : ValueClass, byps.BSerializable {
	
		public static readonly long serialVersionUID = 1695715582L;
	
		protected string substitutionGuidValue;
		protected int newSubstituteIdValue;
		protected string newSubstituteNameValue;
		/// <summary>
		/// Each SubstitutionPeriod carries its own substitutionGuid, and nothing here makes those
		/// match substitutionGuid.
		/// </summary>
		protected IList<SubstitutionPeriod> substitutionPeriodsValue;
		protected bool transferSubstitutionValue;
	
		/// <summary>
		/// Leaves the guid, the name and the period list null, the id 0 and transferSubstitution
		/// false.
		/// </summary>
		public ForwardSubstitutionInfo()  {
		}
	
		public ForwardSubstitutionInfo(string substitutionGuid, int newSubstituteId, string newSubstituteName, IList<SubstitutionPeriod> substitutionPeriods, bool transferSubstitution)  {
			this.substitutionGuidValue = substitutionGuid;
			this.newSubstituteIdValue = newSubstituteId;
			this.newSubstituteNameValue = newSubstituteName;
			this.substitutionPeriodsValue = substitutionPeriods;
			this.transferSubstitutionValue = transferSubstitution;
		}
	
		/// <summary>
		/// The period list is shared with rhs, not duplicated.
		/// </summary>
		public ForwardSubstitutionInfo(ForwardSubstitutionInfo rhs) : base((ValueClass)rhs)  {
			this.substitutionGuidValue = rhs.substitutionGuidValue;
			this.newSubstituteIdValue = rhs.newSubstituteIdValue;
			this.newSubstituteNameValue = rhs.newSubstituteNameValue;
			this.substitutionPeriodsValue = rhs.substitutionPeriodsValue;
			this.transferSubstitutionValue = rhs.transferSubstitutionValue;
		}
	
		public string substitutionGuid { get {return substitutionGuidValue;} set {this.substitutionGuidValue = value;} }
		public int newSubstituteId { get {return newSubstituteIdValue;} set {this.newSubstituteIdValue = value;} }
		public string newSubstituteName { get {return newSubstituteNameValue;} set {this.newSubstituteNameValue = value;} }
		public IList<SubstitutionPeriod> substitutionPeriods { get {return substitutionPeriodsValue;} set {this.substitutionPeriodsValue = value;} }
		public bool transferSubstitution { get {return transferSubstitutionValue;} set {this.transferSubstitutionValue = value;} }
	
	
	} // ForwardSubstitutionInfo
}
