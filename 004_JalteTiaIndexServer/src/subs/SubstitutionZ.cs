/*
 * Wraps one long bit set; SubstitutionC.mbAll builds one from all nineteen member bits, giving
 * 524287.
 */
namespace JalteTia.IndexServer.subs {
	public class SubstitutionZ : ValueClass, byps.BSerializable {
		
		public static readonly long serialVersionUID = 1069256474L;
	
		/// <summary>
		/// Zero under the parameterless constructor.
		/// </summary>
		protected long bsetValue;
		
		public SubstitutionZ()  {
		}
		
		public SubstitutionZ(long bset)  {
			this.bsetValue = bset;
		}
		
		public SubstitutionZ(SubstitutionZ rhs) : base((ValueClass)rhs)  {
			this.bsetValue = rhs.bsetValue;
		}
		
		public long bset { get {return bsetValue;} set {this.bsetValue = value;} }
	
	
	} // SubstitutionZ
}
