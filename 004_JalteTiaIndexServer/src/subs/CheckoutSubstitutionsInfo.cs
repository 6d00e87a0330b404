/*
 * Holds query values for substitutions: guid strings, user, substitute and creator names and ids,
 * and two bool flags. Values go in through the nine-argument constructor or the properties and
 * come back out unchanged; nothing here checks or combines them.
 */
namespace JalteTia.IndexServer.subs {
using System.Collections.Generic;

	public class CheckoutSubstitutionsInfo : ValueClass, byps.BSerializable {
	
		public static readonly long serialVersionUID = 1658860258L;
	
		/// <summary>
		/// Any list may be null; the parameterless constructor leaves all seven lists null and both
		/// flags false.
		/// </summary>
		protected IList<string> substitutionGuidsValue;
		protected IList<string> userNamesValue;
		/// <summary>
		/// Names and ids are kept in separate lists of different types, and nothing here requires
		/// userNames and userIds, or the other name and id pairs, to match in length or position.
		/// </summary>
		protected IList<int> userIdsValue;
		protected IList<string> substituteNamesValue;
		protected IList<int> substituteIdsValue;
		protected IList<string> creatorNamesValue;
		protected IList<int> creatorIdsValue;
		protected bool andOperatorValue;
		protected bool includeSubstitutesGroupsValue;
	
		public CheckoutSubstitutionsInfo()  {
		}
	
		/// <summary>
		/// Stores the arguments in order, with no null checks and without duplicating any list.
		/// </summary>
		public CheckoutSubstitutionsInfo(IList<string> substitutionGuids, IList<string> userNames, IList<int> userIds, IList<string> substituteNames, IList<int> substituteIds, IList<string> creatorNames, IList<int> creatorIds, bool andOperator, bool includeSubstitutesGroups)  {
			this.substitutionGuidsValue = substitutionGuids;
			this.userNamesValue = userNames;
			this.userIdsValue = userIds;
			this.substituteNamesValue = substituteNames;
			this.substituteIdsValue = substituteIds;
			this.creatorNamesValue = creatorNames;
			this.creatorIdsValue = creatorIds;
			this.andOperatorValue = andOperator;
			this.includeSubstitutesGroupsValue = includeSubstitutesGroups;
		}
	
		/// <summary>
		/// Copies each field, so the copy points at the same seven list objects; adding to
		/// rhs.userIds afterwards also changes what this copy's userIds returns, while the two
		/// bools are copied by value.
		/// </summary>
		public CheckoutSubstitutionsInfo(CheckoutSubstitutionsInfo rhs) : base((ValueClass)rhs)  {
			this.substitutionGuidsValue = rhs.substitutionGuidsValue;
			this.userNamesValue = rhs.userNamesValue;
			this.userIdsValue = rhs.userIdsValue;
			this.substituteNamesValue = rhs.substituteNamesValue;
			this.substituteIdsValue = rhs.substituteIdsValue;
			this.creatorNamesValue = rhs.creatorNamesValue;
			this.creatorIdsValue = rhs.creatorIdsValue;
			this.andOperatorValue = rhs.andOperatorValue;
			this.includeSubstitutesGroupsValue = rhs.includeSubstitutesGroupsValue;
		}
	
		public IList<string> substitutionGuids { get {return substitutionGuidsValue;} set {this.substitutionGuidsValue = value;} }
		public IList<string> userNames { get {return userNamesValue;} set {this.userNamesValue = value;} }
		public IList<int> userIds { get {return userIdsValue;} set {this.userIdsValue = value;} }
		public IList<string> substituteNames { get {return substituteNamesValue;} set {this.substituteNamesValue = value;} }
		public IList<int> substituteIds { get {return substituteIdsValue;} set {this.substituteIdsValue = value;} }
		public IList<string> creatorNames { get {return creatorNamesValue;} set {this.creatorNamesValue = value;} }
		public IList<int> creatorIds { get {return creatorIdsValue;} set {this.creatorIdsValue = value;} }
		public bool andOperator { get {return andOperatorValue;} set {this.andOperatorValue = value;} }
		public bool includeSubstitutesGroups { get {return includeSubstitutesGroupsValue;} set {this.includeSubstitutesGroupsValue = value;} }
	
	
	} // CheckoutSubstitutionsInfo
}
