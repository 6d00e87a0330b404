namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
	class IxDataStreamSerializeEventBusParams : IxDataStreamSerializeValueClass
	{
		override public object createObject()
		{
			return new EventBusParams();
		}

		override public object createArray(int size)
		{
			return new EventBusParams[size];
		}

		override public void read(IxDataStream.Input strm, object obj)
		{
			base.read(strm, obj);
			EventBusParams _obj = (EventBusParams)obj;
			_obj.channelId = strm.readString();
			_obj.ticket = strm.readString();
			_obj.userId = strm.readString();
		}

		override public void write(IxDataStream.Output strm, object obj)
		{
			base.write(strm, obj);
			EventBusParams _obj = (EventBusParams)obj;
			strm.writeString(_obj.channelId);
			strm.writeString(_obj.ticket);
			strm.writeString(_obj.userId);
		}

	}
	[System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
	class IxDataStreamSerializeRenmeRio : IxDataStreamSerializeValueClass
	{
		override public object createObject()
		{
			return new RenmeRio();
		}

		override public object createArray(int size)
		{
			return new RenmeRio[size];
		}

		override public void read(IxDataStream.Input strm, object obj)
		{
			base.read(strm, obj);
			RenmeRio _obj = (RenmeRio)obj;
			_obj.ixId = strm.readString();
			_obj.name = strm.readString();
			_obj.value = strm.readString();
		}

		override public void write(IxDataStream.Output strm, object obj)
		{
			base.write(strm, obj);
			RenmeRio _obj = (RenmeRio)obj;
			strm.writeString(_obj.ixId);
			strm.writeString(_obj.name);
			strm.writeString(_obj.value);
		}

	}
	[System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
	class IxDataStreamSerializeCombineAclResult : IxDataStream.Serialize
	{
		override public object createObject()
		{
			return new CombineAclResult();
		}

		override public object createArray(int size)
		{
			return new CombineAclResult[size];
		}

		override public void read(IxDataStream.Input strm, object obj)
		{
			CombineAclResult _obj = (CombineAclResult)obj;
			_obj.compareCode = strm.readInt();
			_obj.compareIgnoreAccessCode = strm.readInt();
			_obj.difference = (AclItem[])strm.readArrayObject();
			if (strm.longVersion >= 7000020005L)
			{
				_obj.differenceAclStr = strm.readString();
			}
			_obj.intersection = (AclItem[])strm.readArrayObject();
			if (strm.longVersion >= 7000020005L)
			{
				_obj.intersectionAclStr = strm.readString();
			}
			_obj.inverseDifference = (AclItem[])strm.readArrayObject();
			if (strm.longVersion >= 7000020005L)
			{
				_obj.inverseDifferenceAclStr = strm.readString();
			}
			_obj.sum = (AclItem[])strm.readArrayObject();
			if (strm.longVersion >= 7000020005L)
			{
				_obj.sumAclStr = strm.readString();
			}
		}

		override public void write(IxDataStream.Output strm, object obj)
		{
			CombineAclResult _obj = (CombineAclResult)obj;
			strm.writeInt(_obj.compareCode);
			strm.writeInt(_obj.compareIgnoreAccessCode);
			strm.writeArrayObject(_obj.difference);
			if (strm.longVersion >= 7000020005L)
			{
				strm.writeString(_obj.differenceAclStr);
			}
			strm.writeArrayObject(_obj.intersection);
			if (strm.longVersion >= 7000020005L)
			{
				strm.writeString(_obj.intersectionAclStr);
			}
			strm.writeArrayObject(_obj.inverseDifference);
			if (strm.longVersion >= 7000020005L)
			{
				strm.writeString(_obj.inverseDifferenceAclStr);
			}
			strm.writeArrayObject(_obj.sum);
			if (strm.longVersion >= 7000020005L)
			{
				strm.writeString(_obj.sumAclStr);
			}
		}

	}
}
