using System.CodeDom.Compiler;

namespace JalteTia.IndexServer
{
  /// <summary>
  ///  WorkFlowActiveDoc constants
	/// </summary>
	/// <remarks>
	/// </remarks>
  [GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeWorkFlowActiveDocC : IxDataStream.Serialize
	{
		/// <inheritdoc />
		override public object createObject()
		{
			return new WorkFlowActiveDocC();
		}

		/// <inheritdoc />
		override public object createArray(int size)
		{
			return new WorkFlowActiveDocC[size];
		}

		/// <inheritdoc />
		override public void read(IxDataStream.Input strm, object obj)
		{
			WorkFlowActiveDocC typedObj = (WorkFlowActiveDocC)obj;
			typedObj.lnComment = strm.readInt();
			typedObj.lnCondition = strm.readInt();
			typedObj.lnFlowName = strm.readInt();
			if (strm.longVersion >= 7000040012L)
				typedObj.lnFormSpec = strm.readInt();
			if (strm.longVersion >= 7000040012L)
				typedObj.lnIconId = strm.readInt();
			typedObj.lnName = strm.readInt();
			if (strm.longVersion >= 7000000014L)
				typedObj.lnNextServerId = strm.readInt();
			typedObj.lnOnActivate = strm.readInt();
			typedObj.lnOnTerminate = strm.readInt();
			typedObj.lnUserTerminate = strm.readInt();
			if (strm.longVersion >= 7000000008L)
				typedObj.lnVersionName = strm.readInt();
			if (strm.longVersion >= 7000000018L)
				typedObj.lnVersionTag = strm.readInt();
			typedObj.lnYNCondition = strm.readInt();
		}

		/// <inheritdoc />
		override public void write(IxDataStream.Output strm, object obj)
		{
			WorkFlowActiveDocC typedObj = (WorkFlowActiveDocC)obj;
			strm.writeInt(typedObj.lnComment);
			strm.writeInt(typedObj.lnCondition);
			strm.writeInt(typedObj.lnFlowName);
			if (strm.longVersion >= 7000040012L)
				strm.writeInt(typedObj.lnFormSpec);
			if (strm.longVersion >= 7000040012L)
				strm.writeInt(typedObj.lnIconId);
			strm.writeInt(typedObj.lnName);
			if (strm.longVersion >= 7000000014L)
				strm.writeInt(typedObj.lnNextServerId);
			strm.writeInt(typedObj.lnOnActivate);
			strm.writeInt(typedObj.lnOnTerminate);
			strm.writeInt(typedObj.lnUserTerminate);
			if (strm.longVersion >= 7000000008L)
				strm.writeInt(typedObj.lnVersionName);
			if (strm.longVersion >= 7000000018L)
				strm.writeInt(typedObj.lnVersionTag);
			strm.writeInt(typedObj.lnYNCondition);
		}
	}
}
