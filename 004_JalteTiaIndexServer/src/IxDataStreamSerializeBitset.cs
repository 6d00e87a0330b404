namespace JalteTia.IndexServer
{
	using System.CodeDom.Compiler;

	[GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeBitset : IxDataStream.Serialize
	{
		public override object createObject()
		{
			return new Bitset();
		}
		public override object createArray(int size)
		{
			return new Bitset[size];
		}
		public override void read(IxDataStream.Input strm, object obj)
		{
			Bitset obj_ = (Bitset) obj;
			obj_.v = strm.readLong();
		}
		public override void write(IxDataStream.Output strm, object obj)
		{
			Bitset obj_ = (Bitset) obj;
			strm.writeLong(obj_.v);
		}
	}
}
