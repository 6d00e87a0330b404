using System;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	class IxDataStreamSerializeFindByFulltext : IxDataStreamSerializeValueClass
	{
		public override Object createObject()
		{
			return new FindByFulltext();
		}
		public override Object createArray(int size)
		{
			return new FindByFulltext[size];
		}

		public override void read(IxDataStream.Input strm, Object obj)
		{
			base.read(strm, obj);
			FindByFulltext objCasted = (FindByFulltext)obj;
			objCasted.term = strm.readString();
		}
		public override void write(IxDataStream.Output strm, Object obj)
		{
			base.write(strm, obj);
			FindByFulltext objCasted = (FindByFulltext)obj;
			strm.writeString(objCasted.term);
		}
    }
}
