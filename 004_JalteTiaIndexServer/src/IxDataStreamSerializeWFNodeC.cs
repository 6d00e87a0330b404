	
	namespace JalteTia.IndexServer {

	[System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
internal class IxDataStreamSerializeWFNodeC : IxDataStream.Serialize {

		public override object createObject()
		{
			return new WFNodeC();
		}

		public override object createArray(int size)
		{
			return new WFNodeC[size];
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			WFNodeC val = (WFNodeC) obj;
			val.lnComment = strm.readInt();
			val.lnCondition = strm.readInt();
			val.lnName = strm.readInt();
			val.lnOnEnter = strm.readInt();
			val.lnOnExit = strm.readInt();
			if ( strm.longVersion >= 7000000015L ) {
				val.lnProcessOnServerId = strm.readInt();
			}
			val.lnYesNoCondition = strm.readInt();
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			WFNodeC val = (WFNodeC) obj;
			strm.writeInt(val.lnComment);
			strm.writeInt(val.lnCondition);
			strm.writeInt(val.lnName);
			strm.writeInt(val.lnOnEnter);
			strm.writeInt(val.lnOnExit);
			if ( strm.longVersion >= 7000000015L ) {
				strm.writeInt(val.lnProcessOnServerId);
			}
			strm.writeInt(val.lnYesNoCondition);
		}
	}
}
