namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	public class NotifyMessage : ValueClass
	{
		protected int scanCountVal;
		protected int ocrCountVal;
		public NotifyMessage() : base()
		{
		}
		public NotifyMessage(NotifyMessage rhs) : base()
		{
			copyMembers(rhs);
		}
		public void copyMembers(NotifyMessage rhs)
		{
			scanCount = rhs.scanCount;
			ocrCount = rhs.ocrCount;
		}
		public int scanCount
		{
			get
			{
				return scanCountVal;
			}
			
			set
			{
				scanCountVal = value;
			}
			
		}
		public int ocrCount
		{
			get
			{
				return ocrCountVal;
			}
			
			set
			{
				ocrCountVal = value;
			}
			
		}
	}
}
