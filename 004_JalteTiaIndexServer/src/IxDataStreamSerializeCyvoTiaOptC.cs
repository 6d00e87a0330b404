	
	namespace JalteTia.IndexServer {

	[System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
internal class IxDataStreamSerializeCyvoTiaOptC : IxDataStreamSerializeCyvoTiaOptDataC {

		public override object createObject()
		{
			return new CyvoTiaOptC();
		}

		public override object createArray(int size)
		{
			return new CyvoTiaOptC[size];
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			base.read(strm, obj);
			CyvoTiaOptC val = (CyvoTiaOptC) obj;
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			base.write(strm, obj);
			CyvoTiaOptC val = (CyvoTiaOptC) obj;
		}
	}
}
