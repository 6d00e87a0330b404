using System.Web;
using JalteTia.Common;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeProcessInfo : IxDataStreamSerializeValueClass
	{
		public override object createObject()
		{
			return(new ProcessInfo());
		}

		public override object createArray(int size)
		{
			return(new ProcessInfo[size]);
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			base.read(strm, obj);
			ProcessInfo _obj = (ProcessInfo) obj;
			_obj.delStatus = strm.readInt();
			_obj.desc = strm.readString();
			_obj.errorMode = strm.readInt();
			if(strm.longVersion >= 7000000038)
			{
				_obj.forceOperation = strm.readBoolean();
			}
			_obj.ignoreDocuments = strm.readBoolean();
			_obj.ignoreStructures = strm.readBoolean();
			if(strm.longVersion >= 8000000004)
			{
				_obj.inclReferences = strm.readBoolean();
			}
			_obj.lockZ = (LockZ) strm.readObject();
			_obj.procAcl = (ProcessAcl) strm.readObject();
			if(strm.longVersion >= 7000020001)
			{
				_obj.procCopyElements = (ProcessCopyElements) strm.readObject();
			}
			if(strm.longVersion >= 7000000000)
			{
				_obj.procCountElem = (ProcessCountElements) strm.readObject();
			}
			if(strm.longVersion >= 6000099)
			{
				_obj.procFulltext = (ProcessFulltext) strm.readObject();
			}
			if(strm.longVersion >= 7000000045)
			{
				_obj.procMoveDocumentsToStoragePath = (ProcessMoveDocumentsToStoragePath) strm.readObject();
			}
			_obj.procMsgMax = strm.readInt();
			_obj.procMsgs = strm.readArrayString();
			_obj.procReplSet = (ProcessReplSet) strm.readObject();
			_obj.procScript = (ProcessScript) strm.readObject();
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			base.write(strm, obj);
			ProcessInfo _obj = (ProcessInfo) obj;
			strm.writeInt(_obj.delStatus);
			strm.writeString(_obj.desc);
			strm.writeInt(_obj.errorMode);
			if(strm.longVersion >= 7000000038)
			{
				strm.writeBoolean(_obj.forceOperation);
			}
			strm.writeBoolean(_obj.ignoreDocuments);
			strm.writeBoolean(_obj.ignoreStructures);
			if(strm.longVersion >= 8000000004)
			{
				strm.writeBoolean(_obj.inclReferences);
			}
			strm.writeObject(_obj.lockZ);
			strm.writeObject(_obj.procAcl);
			if(strm.longVersion >= 7000020001)
			{
				strm.writeObject(_obj.procCopyElements);
			}
			if(strm.longVersion >= 7000000000)
			{
				strm.writeObject(_obj.procCountElem);
			}
			if(strm.longVersion >= 6000099)
			{
				strm.writeObject(_obj.procFulltext);
			}
			if(strm.longVersion >= 7000000045)
			{
				strm.writeObject(_obj.procMoveDocumentsToStoragePath);
			}
			strm.writeInt(_obj.procMsgMax);
			strm.writeArrayString(_obj.procMsgs);
			strm.writeObject(_obj.procReplSet);
			strm.writeObject(_obj.procScript);
		}

	}

}
