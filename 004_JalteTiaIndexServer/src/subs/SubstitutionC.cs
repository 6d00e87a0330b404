/*
 * Adds bits 12 to 18 to the twelve bits (0 to 11) that SubstitutionDataC defines, and combines all
 * of them into mbAllMembers and into the SubstitutionZ value mbAll.
 */
namespace JalteTia.IndexServer.subs {
	public class SubstitutionC : SubstitutionDataC, byps.BSerializable {
	
		public static readonly long serialVersionUID = 1039619768L;
	
		/// <summary>
		/// ORs all nineteen bits, so mbAll.bset is 524287 (2^19 - 1); the trailing mbAllMembersDB
		/// adds no bit that is not already listed.
		/// </summary>
		public static readonly SubstitutionZ mbAll = new SubstitutionZ( mbUserName | mbSubstituteName | mbCreatorName | mbSubstituionPeriods | mbStatus | mbLockName | mbGuid | mbUserId | mbSubstituteId | mbCreatorId | mbSettings | mbGroupsToInheritRights | mbForwardedTo | mbForwardedFrom | mbMessage | mbLockId | mbTstamp | mbTstampsync | mbSubstituteType | mbAllMembersDB );
	
		public const long mbUserName = 1 << 12;
		public const long mbSubstituteName = 1 << 13;
		public const long mbCreatorName = 1 << 14;
		public const long mbSubstituionPeriods = 1 << 15;
		public const long mbStatus = 1 << 16;
		public const long mbLockName = 1 << 17;
		public const long mbSubstituteType = 1 << 18;
		public const long mbAllMembers = mbUserName | mbSubstituteName | mbCreatorName | mbSubstituionPeriods | mbStatus | mbLockName | mbSubstituteType | mbAllMembersDB;
	
		public SubstitutionC()  {
		}
	
		public SubstitutionC(SubstitutionC rhs) : base((SubstitutionDataC)rhs)  {
		}
	
	}  // SubstitutionC
}
