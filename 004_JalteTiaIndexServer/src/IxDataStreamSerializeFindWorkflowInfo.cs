using System.Web;
using JalteTia.Common;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeFindWorkflowInfo : IxDataStreamSerializeValueClass
	{
		public override object createObject()
		{
			return(new FindWorkflowInfo());
		}

		public override object createArray(int size)
		{
			return(new FindWorkflowInfo[size]);
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			base.read(strm, obj);
			FindWorkflowInfo _obj = (FindWorkflowInfo) obj;
			if(strm.longVersion >= 7000020007)
			{
				_obj.activeUserIds = strm.readArrayString();
			}
			if(strm.longVersion >= 6000098)
			{
				_obj.completionDateIso = strm.readString();
			}
			if(strm.longVersion >= 6000098)
			{
				_obj.inclDeleted = strm.readBoolean();
			}
			if(strm.longVersion >= 6000098)
			{
				_obj.name = strm.readString();
			}
			if(strm.longVersion >= 6000098)
			{
				_obj.objId = strm.readString();
			}
			if(strm.longVersion >= 6000098)
			{
				_obj.overTimeLimit = strm.readBoolean();
			}
			if(strm.longVersion >= 7000020007)
			{
				_obj.ownerIds = strm.readArrayString();
			}
			if(strm.longVersion >= 6000098)
			{
				_obj.startDateIso = strm.readString();
			}
			if(strm.longVersion >= 6000098)
			{
				_obj.templateId = strm.readString();
			}
			if(strm.longVersion >= 6000098)
			{
				_obj.type = (WFTypeZ) strm.readObject();
			}
			_obj.userIds = strm.readArrayString();
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			base.write(strm, obj);
			FindWorkflowInfo _obj = (FindWorkflowInfo) obj;
			if(strm.longVersion >= 7000020007)
			{
				strm.writeArrayString(_obj.activeUserIds);
			}
			if(strm.longVersion >= 6000098)
			{
				strm.writeString(_obj.completionDateIso);
			}
			if(strm.longVersion >= 6000098)
			{
				strm.writeBoolean(_obj.inclDeleted);
			}
			if(strm.longVersion >= 6000098)
			{
				strm.writeString(_obj.name);
			}
			if(strm.longVersion >= 6000098)
			{
				strm.writeString(_obj.objId);
			}
			if(strm.longVersion >= 6000098)
			{
				strm.writeBoolean(_obj.overTimeLimit);
			}
			if(strm.longVersion >= 7000020007)
			{
				strm.writeArrayString(_obj.ownerIds);
			}
			if(strm.longVersion >= 6000098)
			{
				strm.writeString(_obj.startDateIso);
			}
			if(strm.longVersion >= 6000098)
			{
				strm.writeString(_obj.templateId);
			}
			if(strm.longVersion >= 6000098)
			{
				strm.writeObject(_obj.type);
			}
			strm.writeArrayString(_obj.userIds);
		}

	}

}
