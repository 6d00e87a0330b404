using System.Web;
using JalteTia.Common;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	internal class IxDataStreamSerializeDocVersion : IxDataStreamSerializeValueClass
	{
		public override object createObject()
		{
			return(new DocVersion());
		}

		public override object createArray(int size)
		{
			return(new DocVersion[size]);
		}

		public override void read(IxDataStream.Input strm, object obj)
		{
			base.read(strm, obj);
			DocVersion _obj = (DocVersion) obj;
			_obj.accessDateIso = strm.readString();
			_obj.comment = strm.readString();
			if(strm.longVersion >= 6000095)
			{
				_obj.contentType = strm.readString();
			}
			_obj.createDateIso = strm.readString();
			_obj.deleted = strm.readBoolean();
			_obj.encryptionSet = strm.readInt();
			_obj.ext = strm.readString();
			_obj.fileData = (FileData) strm.readObject();
			if(strm.longVersion >= 7000020003)
			{
				_obj.fulltextContent = (DocVersion) strm.readObject();
			}
			_obj.guid = strm.readString();
			_obj.id = strm.readInt();
			_obj.md5 = strm.readString();
			_obj.milestone = strm.readBoolean();
			_obj.ownerId = strm.readInt();
			_obj.ownerName = strm.readString();
			_obj.pathId = strm.readInt();
			_obj.pathId2 = strm.readInt();
			_obj.physPath = strm.readString();
			if(strm.longVersion >= 6000087)
			{
				_obj.preview = (DocVersion) strm.readObject();
			}
			_obj.previewUrl = strm.readString();
			_obj.sig = (DocVersion) strm.readObject();
			_obj.size = strm.readLong();
			_obj.tStamp = strm.readString();
			_obj.updateDateIso = strm.readString();
			_obj.uploadResult = strm.readString();
			_obj.url = strm.readString();
			_obj.version = strm.readString();
			_obj.workVersion = strm.readBoolean();
		}

		public override void write(IxDataStream.Output strm, object obj)
		{
			base.write(strm, obj);
			DocVersion _obj = (DocVersion) obj;
			strm.writeString(_obj.accessDateIso);
			strm.writeString(_obj.comment);
			if(strm.longVersion >= 6000095)
			{
				strm.writeString(_obj.contentType);
			}
			strm.writeString(_obj.createDateIso);
			strm.writeBoolean(_obj.deleted);
			strm.writeInt(_obj.encryptionSet);
			strm.writeString(_obj.ext);
			strm.writeObject(_obj.fileData);
			if(strm.longVersion >= 7000020003)
			{
				strm.writeObject(_obj.fulltextContent);
			}
			strm.writeString(_obj.guid);
			strm.writeInt(_obj.id);
			strm.writeString(_obj.md5);
			strm.writeBoolean(_obj.milestone);
			strm.writeInt(_obj.ownerId);
			strm.writeString(_obj.ownerName);
			strm.writeInt(_obj.pathId);
			strm.writeInt(_obj.pathId2);
			strm.writeString(_obj.physPath);
			if(strm.longVersion >= 6000087)
			{
				strm.writeObject(_obj.preview);
			}
			strm.writeString(_obj.previewUrl);
			strm.writeObject(_obj.sig);
			strm.writeLong(_obj.size);
			strm.writeString(_obj.tStamp);
			strm.writeString(_obj.updateDateIso);
			strm.writeString(_obj.uploadResult);
			strm.writeString(_obj.url);
			strm.writeString(_obj.version);
			strm.writeBoolean(_obj.workVersion);
		}

	}

}
