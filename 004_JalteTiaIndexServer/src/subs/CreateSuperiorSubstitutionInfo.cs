/*
 * Pairs an int id with a string name in a serializable value, with plain get/set properties and no
 * checks.
 */
namespace JalteTia.IndexServer.subs {
	public class CreateSuperiorSubstitutionInfo : ValueClass, byps.BSerializable {
	
		public static readonly long serialVersionUID = 1024027591L;
	
		/// <summary>
		/// The parameterless constructor leaves these as 0 and null; nothing ties the id to the
		/// name, so the two can disagree.
		/// </summary>
		protected int userToSubstituteIdValue;
		protected string userToSubstituteNameValue;
	
		public CreateSuperiorSubstitutionInfo()  {
		}
	
		public CreateSuperiorSubstitutionInfo(int userToSubstituteId, string userToSubstituteName)  {
			this.userToSubstituteIdValue = userToSubstituteId;
			this.userToSubstituteNameValue = userToSubstituteName;
		}
	
		/// <summary>
		/// rhs goes to the ValueClass copy constructor before the body copies both fields.
		/// </summary>
		public CreateSuperiorSubstitutionInfo(CreateSuperiorSubstitutionInfo rhs) : base((ValueClass)rhs)  {
			this.userToSubstituteIdValue = rhs.userToSubstituteIdValue;
			this.userToSubstituteNameValue = rhs.userToSubstituteNameValue;
		}
	
		public int userToSubstituteId { get {return userToSubstituteIdValue;} set {this.userToSubstituteIdValue = value;} }
		public string userToSubstituteName { get {return userToSubstituteNameValue;} set {this.userToSubstituteNameValue = value;} }
	
	
	} // CreateSuperiorSubstitutionInfo
}
