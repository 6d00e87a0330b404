using System;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	class IxDataStreamSerializeTranslateTerm : IxDataStreamSerializeValueClass
	{
		public override Object createObject()
		{
			return new TranslateTerm();
		}
		public override Object createArray(int size)
		{
			return new TranslateTerm[size];
		}

		public override void read(IxDataStream.Input strm, Object obj)
		{
			base.read(strm, obj);
			TranslateTerm objCasted = (TranslateTerm)obj;
			objCasted.deleted = strm.readBoolean();
			objCasted.guid = strm.readString();
			objCasted.langs = strm.readArrayString();
			objCasted.termLangs = strm.readArrayString();
			objCasted.tStamp = strm.readString();
		}
		public override void write(IxDataStream.Output strm, Object obj)
		{
			base.write(strm, obj);
			TranslateTerm objCasted = (TranslateTerm)obj;
			strm.writeBoolean(objCasted.deleted);
			strm.writeString(objCasted.guid);
			strm.writeArrayString(objCasted.langs);
			strm.writeArrayString(objCasted.termLangs);
			strm.writeString(objCasted.tStamp);
		}
    }
}
