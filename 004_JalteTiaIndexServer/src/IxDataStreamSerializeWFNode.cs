using System.Web;
using JalteTia.Common;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeWFNode : IxDataStreamSerializeValueClass
	{
		public override object createObject()
		{
			return(new WFNode());
		}

		public override object createArray(int size)
		{
			return(new WFNode[size]);
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			base.read(strm, obj);
			WFNode _obj = (WFNode) obj;
			_obj.allowActivate = strm.readBoolean();
			_obj.comment = strm.readString();
			_obj.delayDateIso = strm.readString();
			_obj.delayDays = strm.readInt();
			_obj.department2 = strm.readInt();
			_obj.designDepartment = strm.readInt();
			_obj.enterDateIso = strm.readString();
			_obj.exitDateIso = strm.readString();
			_obj.flags = strm.readInt();
			if(strm.longVersion >= 7000040012)
			{
				_obj.formSpec = strm.readString();
			}
			if(strm.longVersion >= 7000040012)
			{
				_obj.iconId = strm.readString();
			}
			_obj.id = strm.readInt();
			_obj.inUseDateIso = strm.readString();
			_obj.isNext = strm.readInt();
			_obj.moveCyclePosX = strm.readInt();
			_obj.name = strm.readString();
			_obj.nbOfDonesToExit = strm.readInt();
			if(strm.longVersion >= 7000000021)
			{
				_obj.objKeyNames = strm.readArrayString();
			}
			_obj.onEnter = strm.readString();
			_obj.onExit = strm.readString();
			if(strm.longVersion >= 6000098)
			{
				_obj.overTimeLimit = strm.readBoolean();
			}
			_obj.posX = strm.readInt();
			_obj.posY = strm.readInt();
			if(strm.longVersion >= 7000000015)
			{
				_obj.processOnServerId = strm.readString();
			}
			if(strm.longVersion >= 7000000021)
			{
				_obj.scriptNames = strm.readArrayString();
			}
			_obj.tag = strm.readInt();
			_obj.timeLimit = strm.readInt();
			if(strm.longVersion >= 7000000016)
			{
				_obj.timeLimitEscalations = (WFTimeLimit[]) strm.readArrayObject();
			}
			_obj.timeLimitIso = strm.readString();
			_obj.type = strm.readInt();
			if(strm.longVersion >= 7000000000)
			{
				_obj.userDelayDateIso = strm.readString();
			}
			_obj.userId = strm.readInt();
			_obj.userName = strm.readString();
			_obj.userTerminate = strm.readString();
			_obj.yesNoCondition = strm.readString();
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			base.write(strm, obj);
			WFNode _obj = (WFNode) obj;
			strm.writeBoolean(_obj.allowActivate);
			strm.writeString(_obj.comment);
			strm.writeString(_obj.delayDateIso);
			strm.writeInt(_obj.delayDays);
			strm.writeInt(_obj.department2);
			strm.writeInt(_obj.designDepartment);
			strm.writeString(_obj.enterDateIso);
			strm.writeString(_obj.exitDateIso);
			strm.writeInt(_obj.flags);
			if(strm.longVersion >= 7000040012)
			{
				strm.writeString(_obj.formSpec);
			}
			if(strm.longVersion >= 7000040012)
			{
				strm.writeString(_obj.iconId);
			}
			strm.writeInt(_obj.id);
			strm.writeString(_obj.inUseDateIso);
			strm.writeInt(_obj.isNext);
			strm.writeInt(_obj.moveCyclePosX);
			strm.writeString(_obj.name);
			strm.writeInt(_obj.nbOfDonesToExit);
			if(strm.longVersion >= 7000000021)
			{
				strm.writeArrayString(_obj.objKeyNames);
			}
			strm.writeString(_obj.onEnter);
			strm.writeString(_obj.onExit);
			if(strm.longVersion >= 6000098)
			{
				strm.writeBoolean(_obj.overTimeLimit);
			}
			strm.writeInt(_obj.posX);
			strm.writeInt(_obj.posY);
			if(strm.longVersion >= 7000000015)
			{
				strm.writeString(_obj.processOnServerId);
			}
			if(strm.longVersion >= 7000000021)
			{
				strm.writeArrayString(_obj.scriptNames);
			}
			strm.writeInt(_obj.tag);
			strm.writeInt(_obj.timeLimit);
			if(strm.longVersion >= 7000000016)
			{
				strm.writeArrayObject(_obj.timeLimitEscalations);
			}
			strm.writeString(_obj.timeLimitIso);
			strm.writeInt(_obj.type);
			if(strm.longVersion >= 7000000000)
			{
				strm.writeString(_obj.userDelayDateIso);
			}
			strm.writeInt(_obj.userId);
			strm.writeString(_obj.userName);
			strm.writeString(_obj.userTerminate);
			strm.writeString(_obj.yesNoCondition);
		}

	}

}
