/*
 * Holds one substitution record in nineteen fields: a guid, user, substitute and creator ids and
 * names, a substitute type, inherited group ids, periods, settings, status, forwarding strings, a
 * message, a lock id and name, and two timestamp strings. Unlike the other value classes here,
 * every property setter also calls setChangedMember with one bit, and each bit equals the mb
 * constant for that member in SubstitutionDataC or SubstitutionC. The constructors write the
 * fields directly and make no such call.
 */
namespace JalteTia.IndexServer.subs {
using System.Collections.Generic;

	public class Substitution : ValueClass, byps.BSerializable {
	
		public static readonly long serialVersionUID = 1410871993L;
	
		protected string guidValue;
		protected int userIdValue;
		protected string userNameValue;
		protected int substituteIdValue;
		protected string substituteNameValue;
		protected int substituteTypeValue;
		protected int creatorIdValue;
		protected string creatorNameValue;
		protected IList<int> groupsToInheritRightsValue;
		protected IList<SubstitutionPeriod> substitutionPeriodsValue;
		protected SubstitutionSettings settingsValue;
		/// <summary>
		/// Until it is assigned, status is DEACTIVATED, the enum's zero value; settings stays null.
		/// </summary>
		protected SubstitutionStatus statusValue;
		protected string forwardedToValue;
		protected string forwardedFromValue;
		protected string messageValue;
		protected int lockIdValue;
		protected string lockNameValue;
		/// <summary>
		/// Both timestamps are plain strings; nothing here parses or compares them.
		/// </summary>
		protected string tstampValue;
		protected string tstampsyncValue;
	
		public Substitution()  {
		}
	
		/// <summary>
		/// Assigns all nineteen fields in parameter order without calling setChangedMember, so
		/// building a full object this way reports no member through it.
		/// </summary>
		public Substitution(string guid, int userId, string userName, int substituteId, string substituteName, int substituteType, int creatorId, string creatorName, IList<int> groupsToInheritRights, IList<SubstitutionPeriod> substitutionPeriods, SubstitutionSettings settings, SubstitutionStatus status, string forwardedTo, string forwardedFrom, string message, int lockId, string lockName, string tstamp, string tstampsync)  {
			this.guidValue = guid;
			this.userIdValue = userId;
			this.userNameValue = userName;
			this.substituteIdValue = substituteId;
			this.substituteNameValue = substituteName;
			this.substituteTypeValue = substituteType;
			this.creatorIdValue = creatorId;
			this.creatorNameValue = creatorName;
			this.groupsToInheritRightsValue = groupsToInheritRights;
			this.substitutionPeriodsValue = substitutionPeriods;
			this.settingsValue = settings;
			this.statusValue = status;
			this.forwardedToValue = forwardedTo;
			this.forwardedFromValue = forwardedFrom;
			this.messageValue = message;
			this.lockIdValue = lockId;
			this.lockNameValue = lockName;
			this.tstampValue = tstamp;
			this.tstampsyncValue = tstampsync;
		}
	
		/// <summary>
		/// Copies every field, sharing the two list objects and the settings object with rhs; rhs
		/// also goes to the ValueClass copy constructor, and the setters are bypassed, so
		/// setChangedMember is not called here.
		/// </summary>
		public Substitution(Substitution rhs) : base((ValueClass)rhs)  {
			this.guidValue = rhs.guidValue;
			this.userIdValue = rhs.userIdValue;
			this.userNameValue = rhs.userNameValue;
			this.substituteIdValue = rhs.substituteIdValue;
			this.substituteNameValue = rhs.substituteNameValue;
			this.substituteTypeValue = rhs.substituteTypeValue;
			this.creatorIdValue = rhs.creatorIdValue;
			this.creatorNameValue = rhs.creatorNameValue;
			this.groupsToInheritRightsValue = rhs.groupsToInheritRightsValue;
			this.substitutionPeriodsValue = rhs.substitutionPeriodsValue;
			this.settingsValue = rhs.settingsValue;
			this.statusValue = rhs.statusValue;
			this.forwardedToValue = rhs.forwardedToValue;
			this.forwardedFromValue = rhs.forwardedFromValue;
			this.messageValue = rhs.messageValue;
			this.lockIdValue = rhs.lockIdValue;
			this.lockNameValue = rhs.lockNameValue;
			this.tstampValue = rhs.tstampValue;
			this.tstampsyncValue = rhs.tstampsyncValue;
		}
	
		/// <summary>
		/// The bits passed below match the mb constants: 1+0 = 1 is mbGuid, 1+1 = 2 is mbUserId,
		/// 4096 = 1&lt;&lt;12 is mbUserName, 8192 = 1&lt;&lt;13 is mbSubstituteName, 16384 =
		/// 1&lt;&lt;14 is mbCreatorName and 262144 = 1&lt;&lt;18 is mbSubstituteType; the rest use
		/// the same shifts as their constants.
		/// </summary>
		public string guid { get {return guidValue;} set { this.guidValue = value; setChangedMember(1+0);} }
		public int userId { get {return userIdValue;} set { this.userIdValue = value; setChangedMember(1+1);} }
		public string userName { get {return userNameValue;} set { this.userNameValue = value; setChangedMember(4096+0);} }
		public int substituteId { get {return substituteIdValue;} set { this.substituteIdValue = value; setChangedMember(1<<2);} }
		public string substituteName { get {return substituteNameValue;} set { this.substituteNameValue = value; setChangedMember(8192+0);} }
		public int substituteType { get {return substituteTypeValue;} set { this.substituteTypeValue = value; setChangedMember(262144+0);} }
		public int creatorId { get {return creatorIdValue;} set { this.creatorIdValue = value; setChangedMember(1<<3);} }
		public string creatorName { get {return creatorNameValue;} set { this.creatorNameValue = value; setChangedMember(16384+0);} }
		public IList<int> groupsToInheritRights { get {return groupsToInheritRightsValue;} set { this.groupsToInheritRightsValue = value; setChangedMember(1<<5);} }
		/// <summary>
		/// 1&lt;&lt;15 matches mbSubstituionPeriods; replacing the list reports a change, but
		/// adding to the list that the getter returns calls no setter and reports nothing.
		/// </summary>
		public IList<SubstitutionPeriod> substitutionPeriods { get {return substitutionPeriodsValue;} set { this.substitutionPeriodsValue = value; setChangedMember(1<<15);} }
		public SubstitutionSettings settings { get {return settingsValue;} set { this.settingsValue = value; setChangedMember(1<<4);} }
		/// <summary>
		/// 1&lt;&lt;16 here and 1&lt;&lt;17 on lockName are bits defined in SubstitutionC, not in
		/// SubstitutionDataC.
		/// </summary>
		public SubstitutionStatus status { get {return statusValue;} set { this.statusValue = value; setChangedMember(1<<16);} }
		public string forwardedTo { get {return forwardedToValue;} set { this.forwardedToValue = value; setChangedMember(1<<6);} }
		public string forwardedFrom { get {return forwardedFromValue;} set { this.forwardedFromValue = value; setChangedMember(1<<7);} }
		public string message { get {return messageValue;} set { this.messageValue = value; setChangedMember(1<<8);} }
		public int lockId { get {return lockIdValue;} set { this.lockIdValue = value; setChangedMember(1<<9);} }
		public string lockName { get {return lockNameValue;} set { this.lockNameValue = value; setChangedMember(1<<17);} }
		public string tstamp { get {return tstampValue;} set { this.tstampValue = value; setChangedMember(1<<10);} }
		public string tstampsync { get {return tstampsyncValue;} set { this.tstampsyncValue = value; setChangedMember(1<<11);} }
	
	} // Substitution
}
