/*
 * Three states; the default zero value is DEACTIVATED.
 */
namespace JalteTia.IndexServer.subs {
	public enum SubstitutionStatus { DEACTIVATED, ACTIVATED_BY_PERIOD, ACTIVATED_MANUALLY };

}
