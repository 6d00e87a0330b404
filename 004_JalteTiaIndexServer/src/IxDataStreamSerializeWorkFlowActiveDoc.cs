namespace JalteTia.IndexServer
{
	using System.CodeDom.Compiler;

	[GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeWorkFlowActiveDoc : IxDataStreamSerializeValueClass
	{
		public override object createObject()
		{
			return new WorkFlowActiveDoc();
		}
		public override object createArray(int size)
		{
			return new WorkFlowActiveDoc[size];
		}
		public override void read(IxDataStream.Input strm, object obj)
		{
			base.read(strm, obj);
			WorkFlowActiveDoc obj_ = (WorkFlowActiveDoc) obj;
			obj_.activate = strm.readInt();
			obj_.alertFromBegin = strm.readInt();
			obj_.alertTo = strm.readInt();
			if (strm.longVersion >= 7000000014L)
			{
				obj_.alertTo2 = strm.readInt();
			}
			if (strm.longVersion >= 7000000014L)
			{
				obj_.alertTo3 = strm.readInt();
			}
			obj_.alertWait = strm.readInt();
			if (strm.longVersion >= 7000000014L)
			{
				obj_.alertWait2 = strm.readInt();
			}
			if (strm.longVersion >= 7000000014L)
			{
				obj_.alertWait3 = strm.readInt();
			}
			obj_.comment = strm.readString();
			obj_.completionDate = strm.readInt();
			obj_.condition = strm.readString();
			obj_.delayDate = strm.readInt();
			obj_.delayDays = strm.readInt();
			obj_.deleted = strm.readInt();
			obj_.department = strm.readInt();
			obj_.department2 = strm.readInt();
			obj_.designDepartment = strm.readInt();
			obj_.eloObjId = strm.readInt();
			obj_.flowId = strm.readInt();
			obj_.flowName = strm.readString();
			if (strm.longVersion >= 7000040012L)
			{
				obj_.formSpec = strm.readString();
			}
			if (strm.longVersion >= 7000040012L)
			{
				obj_.iconId = strm.readString();
			}
			obj_.inUseDate = strm.readInt();
			obj_.isNext = strm.readInt();
			obj_.locked = strm.readInt();
			obj_.lockId = strm.readInt();
			obj_.moveCyclePosX = strm.readInt();
			obj_.name = strm.readString();
			if (strm.longVersion >= 7000000014L)
			{
				obj_.nextServerId = strm.readString();
			}
			obj_.nodeFlags = strm.readInt();
			obj_.nodeId = strm.readInt();
			obj_.nodeType = strm.readInt();
			obj_.onActivate = strm.readString();
			obj_.onTerminate = strm.readString();
			obj_.posX = strm.readInt();
			obj_.posY = strm.readInt();
			obj_.prio = strm.readInt();
			obj_.succ_0 = strm.readInt();
			obj_.succ_1 = strm.readInt();
			obj_.succ_10 = strm.readInt();
			obj_.succ_11 = strm.readInt();
			obj_.succ_12 = strm.readInt();
			obj_.succ_13 = strm.readInt();
			obj_.succ_14 = strm.readInt();
			obj_.succ_15 = strm.readInt();
			obj_.succ_16 = strm.readInt();
			obj_.succ_17 = strm.readInt();
			obj_.succ_18 = strm.readInt();
			obj_.succ_19 = strm.readInt();
			obj_.succ_2 = strm.readInt();
			obj_.succ_3 = strm.readInt();
			obj_.succ_4 = strm.readInt();
			obj_.succ_5 = strm.readInt();
			obj_.succ_6 = strm.readInt();
			obj_.succ_7 = strm.readInt();
			obj_.succ_8 = strm.readInt();
			obj_.succ_9 = strm.readInt();
			obj_.succType = strm.readInt();
			obj_.tag = strm.readInt();
			obj_.templateId = strm.readInt();
			obj_.terminate = strm.readInt();
			if (strm.longVersion >= 7000000000L)
			{
				obj_.userDelayDate = strm.readInt();
			}
			obj_.userTerminate = strm.readString();
			if (strm.longVersion >= 7000000018L)
			{
				obj_.versionCreateDate = strm.readInt();
			}
			if (strm.longVersion >= 7000000008L)
			{
				obj_.versionId = strm.readInt();
			}
			if (strm.longVersion >= 7000000008L)
			{
				obj_.versionName = strm.readString();
			}
			if (strm.longVersion >= 7000000018L)
			{
				obj_.versionTag = strm.readString();
			}
			if (strm.longVersion >= 7000000018L)
			{
				obj_.versionUserId = strm.readInt();
			}
			obj_.yNCondition = strm.readString();
		}
		public override void write(IxDataStream.Output strm, object obj)
		{
			base.write(strm, obj);
			WorkFlowActiveDoc obj_ = (WorkFlowActiveDoc) obj;
			strm.writeInt(obj_.activate);
			strm.writeInt(obj_.alertFromBegin);
			strm.writeInt(obj_.alertTo);
			if (strm.longVersion >= 7000000014L)
			{
				strm.writeInt(obj_.alertTo2);
			}
			if (strm.longVersion >= 7000000014L)
			{
				strm.writeInt(obj_.alertTo3);
			}
			strm.writeInt(obj_.alertWait);
			if (strm.longVersion >= 7000000014L)
			{
				strm.writeInt(obj_.alertWait2);
			}
			if (strm.longVersion >= 7000000014L)
			{
				strm.writeInt(obj_.alertWait3);
			}
			strm.writeString(obj_.comment);
			strm.writeInt(obj_.completionDate);
			strm.writeString(obj_.condition);
			strm.writeInt(obj_.delayDate);
			strm.writeInt(obj_.delayDays);
			strm.writeInt(obj_.deleted);
			strm.writeInt(obj_.department);
			strm.writeInt(obj_.department2);
			strm.writeInt(obj_.designDepartment);
			strm.writeInt(obj_.eloObjId);
			strm.writeInt(obj_.flowId);
			strm.writeString(obj_.flowName);
			if (strm.longVersion >= 7000040012L)
			{
				strm.writeString(obj_.formSpec);
			}
			if (strm.longVersion >= 7000040012L)
			{
				strm.writeString(obj_.iconId);
			}
			strm.writeInt(obj_.inUseDate);
			strm.writeInt(obj_.isNext);
			strm.writeInt(obj_.locked);
			strm.writeInt(obj_.lockId);
			strm.writeInt(obj_.moveCyclePosX);
			strm.writeString(obj_.name);
			if (strm.longVersion >= 7000000014L)
			{
				strm.writeString(obj_.nextServerId);
			}
			strm.writeInt(obj_.nodeFlags);
			strm.writeInt(obj_.nodeId);
			strm.writeInt(obj_.nodeType);
			strm.writeString(obj_.onActivate);
			strm.writeString(obj_.onTerminate);
			strm.writeInt(obj_.posX);
			strm.writeInt(obj_.posY);
			strm.writeInt(obj_.prio);
			strm.writeInt(obj_.succ_0);
			strm.writeInt(obj_.succ_1);
			strm.writeInt(obj_.succ_10);
			strm.writeInt(obj_.succ_11);
			strm.writeInt(obj_.succ_12);
			strm.writeInt(obj_.succ_13);
			strm.writeInt(obj_.succ_14);
			strm.writeInt(obj_.succ_15);
			strm.writeInt(obj_.succ_16);
			strm.writeInt(obj_.succ_17);
			strm.writeInt(obj_.succ_18);
			strm.writeInt(obj_.succ_19);
			strm.writeInt(obj_.succ_2);
			strm.writeInt(obj_.succ_3);
			strm.writeInt(obj_.succ_4);
			strm.writeInt(obj_.succ_5);
			strm.writeInt(obj_.succ_6);
			strm.writeInt(obj_.succ_7);
			strm.writeInt(obj_.succ_8);
			strm.writeInt(obj_.succ_9);
			strm.writeInt(obj_.succType);
			strm.writeInt(obj_.tag);
			strm.writeInt(obj_.templateId);
			strm.writeInt(obj_.terminate);
			if (strm.longVersion >= 7000000000L)
			{
				strm.writeInt(obj_.userDelayDate);
			}
			strm.writeString(obj_.userTerminate);
			if (strm.longVersion >= 7000000018L)
			{
				strm.writeInt(obj_.versionCreateDate);
			}
			if (strm.longVersion >= 7000000008L)
			{
				strm.writeInt(obj_.versionId);
			}
			if (strm.longVersion >= 7000000008L)
			{
				strm.writeString(obj_.versionName);
			}
			if (strm.longVersion >= 7000000018L)
			{
				strm.writeString(obj_.versionTag);
			}
			if (strm.longVersion >= 7000000018L)
			{
				strm.writeInt(obj_.versionUserId);
			}
			strm.writeString(obj_.yNCondition);
		}
	}
}
