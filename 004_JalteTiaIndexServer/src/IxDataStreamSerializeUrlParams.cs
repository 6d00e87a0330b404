using System;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	class IxDataStreamSerializeUrlParams : IxDataStreamSerializeValueClass
	{
		public override Object createObject()
		{
			return new UrlParams();
		}
		public override Object createArray(int size)
		{
			return new UrlParams[size];
		}

		public override void read(IxDataStream.Input strm, Object obj)
		{
			base.read(strm, obj);
			UrlParams objCasted = (UrlParams)obj;
			objCasted.highlightTerms = strm.readString();
			objCasted.length = strm.readLong();
			objCasted.offset = strm.readLong();
		}
		public override void write(IxDataStream.Output strm, Object obj)
		{
			base.write(strm, obj);
			UrlParams objCasted = (UrlParams)obj;
			strm.writeString(objCasted.highlightTerms);
			strm.writeLong(objCasted.length);
			strm.writeLong(objCasted.offset);
		}
	}
}
