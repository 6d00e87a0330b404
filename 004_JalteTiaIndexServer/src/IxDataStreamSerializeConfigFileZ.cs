namespace JalteTia.IndexServer
{
	using System.CodeDom.Compiler;

	[GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeConfigFileZ : IxDataStreamSerializeValueClass
	{
		public override object createObject()
		{
			return new ConfigFileZ();
		}
		public override object createArray(int size)
		{
			return new ConfigFileZ[size];
		}
		public override void read(IxDataStream.Input strm, object obj)
		{
			base.read(strm, obj);
			ConfigFileZ obj_ = (ConfigFileZ) obj;
			obj_.bset = strm.readLong();
		}
		public override void write(IxDataStream.Output strm, object obj)
		{
			base.write(strm, obj);
			ConfigFileZ obj_ = (ConfigFileZ) obj;
			strm.writeLong(obj_.bset);
		}
	}
}
