/*
 * Holds one substitution period as a guid string and start and end date strings, each stored and
 * returned unchanged.
 */
namespace JalteTia.IndexServer.subs {
	public class SubstitutionPeriod : ValueClass, byps.BSerializable {
	
		public static readonly long serialVersionUID = 1498737522L;
	
		protected string substitutionGuidValue;
		/// <summary>
		/// The dates stay strings: nothing here parses them or checks that the start comes before
		/// the end, so an empty or reversed range passes through.
		/// </summary>
		protected string startIsodateValue;
		protected string endIsodateValue;
	
		public SubstitutionPeriod()  {
		}
	
		public SubstitutionPeriod(string substitutionGuid, string startIsodate, string endIsodate)  {
			this.substitutionGuidValue = substitutionGuid;
			this.startIsodateValue = startIsodate;
			this.endIsodateValue = endIsodate;
		}
	
		public SubstitutionPeriod(SubstitutionPeriod rhs) : base((ValueClass)rhs)  {
			this.substitutionGuidValue = rhs.substitutionGuidValue;
			this.startIsodateValue = rhs.startIsodateValue;
			this.endIsodateValue = rhs.endIsodateValue;
		}
	
		public string substitutionGuid { get {return substitutionGuidValue;} set {this.substitutionGuidValue = value;} }
		public string startIsodate { get {return startIsodateValue;} set {this.startIsodateValue = value;} }
		public string endIsodate { get {return endIsodateValue;} set {this.endIsodateValue = value;} }
	
	
	} // SubstitutionPeriod
}
