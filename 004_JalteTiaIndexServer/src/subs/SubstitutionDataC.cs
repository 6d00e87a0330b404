/*
 * Defines single-bit constants for twelve Substitution members, bits 0 to 11, and their union
 * mbAllMembersDB, plus seven int values whose names pair with seven of those members.
 * SubstitutionC derives from it to add the higher bits. It does not derive from ValueClass, so its
 * copy constructor makes no base call.
 */
namespace JalteTia.IndexServer.subs {
	public class SubstitutionDataC : byps.BSerializable {
	
		public static readonly long serialVersionUID = 31607667L;
	
		/// <summary>
		/// The Substitution setters pass these same values to setChangedMember, so renumbering a
		/// constant here without changing the matching setter makes the two disagree.
		/// </summary>
		public const long mbGuid = 1 << 0;
		public const long mbUserId = 1 << 1;
		public const long mbSubstituteId = 1 << 2;
		public const long mbCreatorId = 1 << 3;
		public const long mbSettings = 1 << 4;
		public const long mbGroupsToInheritRights = 1 << 5;
		public const long mbForwardedTo = 1 << 6;
		public const long mbForwardedFrom = 1 << 7;
		public const long mbMessage = 1 << 8;
		public const long mbLockId = 1 << 9;
		public const long mbTstamp = 1 << 10;
		public const long mbTstampsync = 1 << 11;
		/// <summary>
		/// Bits 0 through 11 together give 4095; SubstitutionC.mbAllMembers adds 4096 through
		/// 262144 on top of that.
		/// </summary>
		public const long mbAllMembersDB = mbGuid | mbUserId | mbSubstituteId | mbCreatorId | mbSettings | mbGroupsToInheritRights | mbForwardedTo | mbForwardedFrom | mbMessage | mbLockId | mbTstamp | mbTstampsync;
	
		/// <summary>
		/// These ints are 0 after the parameterless constructor and are stored and returned without
		/// checks.
		/// </summary>
		protected int lnGuidValue;
		protected int lnGroupsToInheritRightsValue;
		protected int lnForwardedToValue;
		protected int lnForwardedFromValue;
		protected int lnMessageValue;
		protected int lnTstampValue;
		protected int lnTstampsyncValue;
	
		public SubstitutionDataC()  {
		}
	
		public SubstitutionDataC(int lnGuid, int lnGroupsToInheritRights, int lnForwardedTo, int lnForwardedFrom, int lnMessage, int lnTstamp, int lnTstampsync)  {
			this.lnGuidValue = lnGuid;
			this.lnGroupsToInheritRightsValue = lnGroupsToInheritRights;
			this.lnForwardedToValue = lnForwardedTo;
			this.lnForwardedFromValue = lnForwardedFrom;
			this.lnMessageValue = lnMessage;
			this.lnTstampValue = lnTstamp;
			this.lnTstampsyncValue = lnTstampsync;
		}
	
		/// <summary>
		/// Copies the seven ints; the mb constants are const and need no copying.
		/// </summary>
		public SubstitutionDataC(SubstitutionDataC rhs) {
			this.lnGuidValue = rhs.lnGuidValue;
			this.lnGroupsToInheritRightsValue = rhs.lnGroupsToInheritRightsValue;
			this.lnForwardedToValue = rhs.lnForwardedToValue;
			this.lnForwardedFromValue = rhs.lnForwardedFromValue;
			this.lnMessageValue = rhs.lnMessageValue;
			this.lnTstampValue = rhs.lnTstampValue;
			this.lnTstampsyncValue = rhs.lnTstampsyncValue;
		}
	
		public int lnGuid { get {return lnGuidValue;} set {this.lnGuidValue = value;} }
		public int lnGroupsToInheritRights { get {return lnGroupsToInheritRightsValue;} set {this.lnGroupsToInheritRightsValue = value;} }
		public int lnForwardedTo { get {return lnForwardedToValue;} set {this.lnForwardedToValue = value;} }
		public int lnForwardedFrom { get {return lnForwardedFromValue;} set {this.lnForwardedFromValue = value;} }
		public int lnMessage { get {return lnMessageValue;} set {this.lnMessageValue = value;} }
		public int lnTstamp { get {return lnTstampValue;} set {this.lnTstampValue = value;} }
		public int lnTstampsync { get {return lnTstampsyncValue;} set {this.lnTstampsyncValue = value;} }
	
	}  // SubstitutionDataC
}
