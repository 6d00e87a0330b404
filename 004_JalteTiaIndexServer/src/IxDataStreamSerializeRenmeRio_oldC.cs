	
	namespace JalteTia.IndexServer {

	[System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
internal class IxDataStreamSerializeRenmeRio_oldC : IxDataStream.Serialize {

		public override object createObject()
		{
			return new RenmeRio_oldC();
		}

		public override object createArray(int size)
		{
			return new RenmeRio_oldC[size];
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			RenmeRio_oldC val = (RenmeRio_oldC) obj;
			val.lnOptVal = strm.readInt();
			val.lnRemark = strm.readInt();
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			RenmeRio_oldC val = (RenmeRio_oldC) obj;
			strm.writeInt(val.lnOptVal);
			strm.writeInt(val.lnRemark);
		}
	}
}
