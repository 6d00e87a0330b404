/*
 * Bundles six independent bool flags for a substitution into a serializable value; each flag is
 * set by the six-argument constructor or by its property and read back unchanged, with no rule
 * linking one flag to another.
 */
namespace JalteTia.IndexServer.subs {
	public class SubstitutionSettings : ValueClass, byps.BSerializable {
	
		public static readonly long serialVersionUID = 1811591079L;
	
		/// <summary>
		/// The parameterless constructor leaves all six flags false.
		/// </summary>
		protected bool canAccessPostboxValue;
		/// <summary>
		/// canBeActivatedManually and isActivatedManually are separate fields, so nothing here
		/// stops isActivatedManually being true while canBeActivatedManually is false.
		/// </summary>
		protected bool canBeActivatedManuallyValue;
		protected bool canBeForwardedValue;
		/// <summary>
		/// Nothing in this class derives Substitution.status from this flag.
		/// </summary>
		protected bool activatePeriodsAutomaticallyValue;
		protected bool superiorSubstitutionValue;
		protected bool isActivatedManuallyValue;
	
		public SubstitutionSettings()  {
		}
	
		/// <summary>
		/// All six arguments are bool and positional, so swapping two at a call site still compiles
		/// and stores the wrong flags.
		/// </summary>
		public SubstitutionSettings(bool canAccessPostbox, bool canBeActivatedManually, bool canBeForwarded, bool activatePeriodsAutomatically, bool superiorSubstitution, bool isActivatedManually)  {
			this.canAccessPostboxValue = canAccessPostbox;
			this.canBeActivatedManuallyValue = canBeActivatedManually;
			this.canBeForwardedValue = canBeForwarded;
			this.activatePeriodsAutomaticallyValue = activatePeriodsAutomatically;
			this.superiorSubstitutionValue = superiorSubstitution;
			this.isActivatedManuallyValue = isActivatedManually;
		}
	
		/// <summary>
		/// All six flags are copied by value, so the copy does not depend on rhs at this level.
		/// </summary>
		public SubstitutionSettings(SubstitutionSettings rhs) : base((ValueClass)rhs)  {
			this.canAccessPostboxValue = rhs.canAccessPostboxValue;
			this.canBeActivatedManuallyValue = rhs.canBeActivatedManuallyValue;
			this.canBeForwardedValue = rhs.canBeForwardedValue;
			this.activatePeriodsAutomaticallyValue = rhs.activatePeriodsAutomaticallyValue;
			this.superiorSubstitutionValue = rhs.superiorSubstitutionValue;
			this.isActivatedManuallyValue = rhs.isActivatedManuallyValue;
		}
	
		public bool canAccessPostbox { get {return canAccessPostboxValue;} set {this.canAccessPostboxValue = value;} }
		public bool canBeActivatedManually { get {return canBeActivatedManuallyValue;} set {this.canBeActivatedManuallyValue = value;} }
		public bool canBeForwarded { get {return canBeForwardedValue;} set {this.canBeForwardedValue = value;} }
		public bool activatePeriodsAutomatically { get {return activatePeriodsAutomaticallyValue;} set {this.activatePeriodsAutomaticallyValue = value;} }
		public bool superiorSubstitution { get {return superiorSubstitutionValue;} set {this.superiorSubstitutionValue = value;} }
		public bool isActivatedManually { get {return isActivatedManuallyValue;} set {this.isActivatedManuallyValue = value;} }
	
	
	} // SubstitutionSettings
}
