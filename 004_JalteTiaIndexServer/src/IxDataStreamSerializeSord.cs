using System;


namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	/* package-private*/ class IxDataStreamSerializeSord: IxDataStreamSerializeValueClass
	{
		public override object createObject()
			{ return new Sord(); }
		
		public override Object createArray( int size )
			{ return new Sord[size]; }
		
		public override void read( IxDataStream.Input strm, Object obj )
		{
		    base.read( strm, obj );
		    Sord v = (Sord) obj;
		    v.access = strm.readInt();
		    v.acl = strm.readString();
		    v.aclItems = (AclItem[]) strm.readArrayObject();
		    v.att = strm.readInt();
		    if (strm.longVersion >= 7000040007L)
		    v.attVersion = (DocVersion) strm.readObject();
		    v.childCount = strm.readInt();
		    v.delDateIso = strm.readString();
		    v.deleted = strm.readBoolean();
		    v.desc = strm.readString();
		    v.details = (SordDetails) strm.readObject();
		    v.doc = strm.readInt();
		    v.docVersion = (DocVersion) strm.readObject();
		    v.guid = strm.readString();
		    v.hiddenText = strm.readString();
		    v.histCount = strm.readInt();
		    v.id = strm.readInt();
		    v.IDateIso = strm.readString();
		    v.info = strm.readInt();
		    v.key = strm.readInt();
		    v.kind = strm.readInt();
		    v.linksComeIn = (SordLink[]) strm.readArrayObject();
		    v.linksGoOut = (SordLink[]) strm.readArrayObject();
		    v.lockId = strm.readInt();
		    v.lockName = strm.readString();
		    v.mask = strm.readInt();
		    if (strm.longVersion >= 7000000028L)
		    v.maskName = strm.readString();
		    v.name = strm.readString();
		    v.objKeys = (ObjKey[]) strm.readArrayObject();
		    v.ownerId = strm.readInt();
		    v.ownerName = strm.readString();
		    v.parentId = strm.readInt();
		    v.parentIds = strm.readArrayString();
		    v.path = strm.readInt();
		    v.refPaths = (ArcPath[]) strm.readArrayObject();
		    v.replNames = (ReplSetName[]) strm.readArrayObject();
		    v.replSet = (ReplSet) strm.readObject();
		    v.SReg = strm.readString();
		    v.TStamp = strm.readString();
		    v.type = strm.readInt();
		    v.vtRep = strm.readInt();
		    v.XDateIso = strm.readString();
		}
		
		public override void write( IxDataStream.Output strm, Object obj )
		{
		    base.write( strm, obj );
		    Sord v = (Sord) obj;
		    strm.writeInt(v.access);
		    strm.writeString(v.acl);
		    strm.writeArrayObject((Object[])v.aclItems);
		    strm.writeInt(v.att);
		    if (strm.longVersion >= 7000040007L)
		    strm.writeObject((Object)v.attVersion);
		    strm.writeInt(v.childCount);
		    strm.writeString(v.delDateIso);
		    strm.writeBoolean(v.deleted);
		    strm.writeString(v.desc);
		    strm.writeObject((Object)v.details);
		    strm.writeInt(v.doc);
		    strm.writeObject((Object)v.docVersion);
		    strm.writeString(v.guid);
		    strm.writeString(v.hiddenText);
		    strm.writeInt(v.histCount);
		    strm.writeInt(v.id);
		    strm.writeString(v.IDateIso);
		    strm.writeInt(v.info);
		    strm.writeInt(v.key);
		    strm.writeInt(v.kind);
		    strm.writeArrayObject((Object[])v.linksComeIn);
		    strm.writeArrayObject((Object[])v.linksGoOut);
		    strm.writeInt(v.lockId);
		    strm.writeString(v.lockName);
		    strm.writeInt(v.mask);
		    if (strm.longVersion >= 7000000028L)
		    strm.writeString(v.maskName);
		    strm.writeString(v.name);
		    strm.writeArrayObject((Object[])v.objKeys);
		    strm.writeInt(v.ownerId);
		    strm.writeString(v.ownerName);
		    strm.writeInt(v.parentId);
		    strm.writeArrayString(v.parentIds);
		    strm.writeInt(v.path);
		    strm.writeArrayObject((Object[])v.refPaths);
		    strm.writeArrayObject((Object[])v.replNames);
		    strm.writeObject((Object)v.replSet);
		    strm.writeString(v.SReg);
		    strm.writeString(v.TStamp);
		    strm.writeInt(v.type);
		    strm.writeInt(v.vtRep);
		    strm.writeString(v.XDateIso);
		}
	}
}
