namespace JalteTia.IndexServer
{
	using System.CodeDom.Compiler;

	[GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeSearchTermsC : IxDataStream.Serialize
	{
		public override object createObject()
		{
			return new SearchTermsC();
		}
		public override object createArray(int size)
		{
			return new SearchTermsC[size];
		}
		public override void read(IxDataStream.Input strm, object obj)
		{
			SearchTermsC obj_ = (SearchTermsC) obj;
		}
		public override void write(IxDataStream.Output strm, object obj)
		{
			SearchTermsC obj_ = (SearchTermsC) obj;
		}
	}
}
