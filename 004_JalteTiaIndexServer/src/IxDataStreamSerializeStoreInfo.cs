using System.CodeDom.Compiler;

namespace JalteTia.IndexServer
{
  /// <summary>
  ///  Information about archive storage locations
	/// </summary>
	/// <remarks>
  ///   Information about archive storage locations
	/// </remarks>
  [GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeStoreInfo : IxDataStreamSerializeValueClass
	{
		/// <inheritdoc />
		override public object createObject()
		{
			return new StoreInfo();
		}

		/// <inheritdoc />
		override public object createArray(int size)
		{
			return new StoreInfo[size];
		}

		/// <inheritdoc />
		override public void read(IxDataStream.Input strm, object obj)
		{
			base.read(strm, obj);
			StoreInfo typedObj = (StoreInfo)obj;
			typedObj.createDateISO = strm.readString();
			typedObj.dir = strm.readString();
			typedObj.flags = strm.readInt();
			if (strm.longVersion >= 8000010001L)
				typedObj.fulltextDir = strm.readString();
			typedObj.id = strm.readInt();
			typedObj.name = strm.readString();
			if (strm.longVersion >= 8000010001L)
				typedObj.previewDir = strm.readString();
			typedObj.scatter = strm.readInt();
			typedObj.stdPath = strm.readBoolean();
			typedObj.updateDateISO = strm.readString();
		}

		/// <inheritdoc />
		override public void write(IxDataStream.Output strm, object obj)
		{
			base.write(strm, obj);
			StoreInfo typedObj = (StoreInfo)obj;
			strm.writeString(typedObj.createDateISO);
			strm.writeString(typedObj.dir);
			strm.writeInt(typedObj.flags);
			if (strm.longVersion >= 8000010001L)
				strm.writeString(typedObj.fulltextDir);
			strm.writeInt(typedObj.id);
			strm.writeString(typedObj.name);
			if (strm.longVersion >= 8000010001L)
				strm.writeString(typedObj.previewDir);
			strm.writeInt(typedObj.scatter);
			strm.writeBoolean(typedObj.stdPath);
			strm.writeString(typedObj.updateDateISO);
		}
	}
}
