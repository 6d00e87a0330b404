using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
	/// <summary>
	/// NotifyMessageResult. Generated.
	/// </summary>
	[GeneratedCode("JalteTia", "1.0.0.0")]
	public class NotifyMessageResult : ValueClass
	{
		public NotifyMessageResult() {}
		
		public NotifyMessageResult(NotifyMessageResult rhs) {
			copyMembers(rhs);
		}

		public void copyMembers(NotifyMessageResult rhs) {
		}
	}
}
