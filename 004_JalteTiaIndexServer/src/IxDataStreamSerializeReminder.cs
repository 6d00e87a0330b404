using System.CodeDom.Compiler;

namespace JalteTia.IndexServer {
[GeneratedCode("JalteTia", "1.0.0.0")]
internal class IxDataStreamSerializeReminder : IxDataStreamSerializeValueClass {
	public override object createObject() {
		return new Reminder();
	}
	public override object createArray(int size) {
		return new Reminder[size];
	}
	public override void read(IxDataStream.Input strm, object obj) {
		base.read(strm, obj);
		Reminder v = (Reminder)obj;
		v.createDateIso = strm.readString();
		v.deleted = strm.readBoolean();
		v.desc = strm.readString();
		v.dueDateIso = strm.readString();
		v.id = strm.readInt();
		v.lockId = strm.readInt();
		v.lockName = strm.readString();
		v.name = strm.readString();
		v.notifyOnDelete = strm.readBoolean();
		v.notifyOnView = strm.readBoolean();
		v.objGuid = strm.readString();
		v.objId = strm.readInt();
		v.objType = strm.readInt();
		v.prio = strm.readInt();
		v.promptDateIso = strm.readString();
		v.receiverId = strm.readInt();
		v.receiverName = strm.readString();
		v.senderId = strm.readInt();
		v.senderName = strm.readString();
	}
	public override void write(IxDataStream.Output strm, object obj) {
		base.write(strm, obj);
		Reminder v = (Reminder)obj;
		strm.writeString(v.createDateIso);
		strm.writeBoolean(v.deleted);
		strm.writeString(v.desc);
		strm.writeString(v.dueDateIso);
		strm.writeInt(v.id);
		strm.writeInt(v.lockId);
		strm.writeString(v.lockName);
		strm.writeString(v.name);
		strm.writeBoolean(v.notifyOnDelete);
		strm.writeBoolean(v.notifyOnView);
		strm.writeString(v.objGuid);
		strm.writeInt(v.objId);
		strm.writeInt(v.objType);
		strm.writeInt(v.prio);
		strm.writeString(v.promptDateIso);
		strm.writeInt(v.receiverId);
		strm.writeString(v.receiverName);
		strm.writeInt(v.senderId);
		strm.writeString(v.senderName);
	}
}
}
