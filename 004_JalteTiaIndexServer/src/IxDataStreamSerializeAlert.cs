using System;

#pragma warning disable 1591
namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeAlert : IxDataStreamSerializeValueClass
	{
		override public Object createObject()
		{
			return new Alert();
		}
		
		
		override public Object createArray(int size)
		{
			return new Alert[size];
		}
		
		
		override public void read(IxDataStream.Input strm, Object obj)
		{
			base.read(strm, obj);
			Alert a = (Alert)obj;
			a.dest = strm.readInt();
			if (strm.longVersion >= 6000099)
			{
				a.destName = strm.readString();
			}
			a.extra1 = strm.readInt();
			a.extra2 = strm.readInt();
			a.memo = strm.readString();
			a.objId = strm.readInt();
			a.source = strm.readInt();
			if (strm.longVersion >= 6000099)
			{
				a.sourceName = strm.readString();
			}
			a.time = strm.readInt();
			if (strm.longVersion >= 6000099)
			{
				a.timeIso = strm.readString();
			}
			a.type = strm.readInt();
		}
		
		
		override public void write(IxDataStream.Output strm, Object obj)
		{
			base.write(strm, obj);
			Alert a = (Alert)obj;
			strm.writeInt(a.dest);
			if (strm.longVersion >= 6000099)
			{
				strm.writeString(a.destName);
			}
			strm.writeInt(a.extra1);
			strm.writeInt(a.extra2);
			strm.writeString(a.memo);
			strm.writeInt(a.objId);
			strm.writeInt(a.source);
			if (strm.longVersion >= 6000099)
			{
				strm.writeString(a.sourceName);
			}
			strm.writeInt(a.time);
			if (strm.longVersion >= 6000099)
			{
				strm.writeString(a.timeIso);
			}
			strm.writeInt(a.type);
		}
	}
}
