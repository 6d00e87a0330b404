	
	namespace JalteTia.IndexServer {

	[System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
internal class IxDataStreamSerializeObleVanStop : IxDataStreamSerializeValueClass {

		public override object createObject()
		{
			return new ObleVanStop();
		}

		public override object createArray(int size)
		{
			return new ObleVanStop[size];
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			base.read(strm, obj);
			ObleVanStop val = (ObleVanStop) obj;
			val.stopword = strm.readString();
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			base.write(strm, obj);
			ObleVanStop val = (ObleVanStop) obj;
			strm.writeString(val.stopword);
		}
	}
}
