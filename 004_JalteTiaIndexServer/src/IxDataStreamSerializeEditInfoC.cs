namespace JalteTia.IndexServer
{
	using System.CodeDom.Compiler;

	[GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeEditInfoC : IxDataStream.Serialize
	{
		public override object createObject()
		{
			return new EditInfoC();
		}
		public override object createArray(int size)
		{
			return new EditInfoC[size];
		}
		public override void read(IxDataStream.Input strm, object obj)
		{
			EditInfoC obj_ = (EditInfoC) obj;
		}
		public override void write(IxDataStream.Output strm, object obj)
		{
			EditInfoC obj_ = (EditInfoC) obj;
		}
	}
}
