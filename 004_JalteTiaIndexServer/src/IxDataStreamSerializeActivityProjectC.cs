	
	namespace JalteTia.IndexServer {

	[System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
internal class IxDataStreamSerializeActivityProjectC : IxDataStreamSerializeActivityProjectDataC {

		public override object createObject()
		{
			return new ActivityProjectC();
		}

		public override object createArray(int size)
		{
			return new ActivityProjectC[size];
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			base.read(strm, obj);
			ActivityProjectC val = (ActivityProjectC) obj;
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			base.write(strm, obj);
			ActivityProjectC val = (ActivityProjectC) obj;
		}
	}
}
