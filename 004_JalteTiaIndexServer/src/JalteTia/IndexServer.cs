using System;
using System.Web;
using System.Windows.Forms;
using System.Xml.Serialization;
using System.Resources;

namespace JalteTia
{
	namespace IndexServer
	{
		[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
		class IxDataStreamSerializeTranslateTermData : IxDataStreamSerializeValueClass {
			public override object createObject() {
				return new TranslateTermData();
			}
			public override object createArray(int size) {
				return new TranslateTermData[size];
			}
			public override void read(IxDataStream.Input strm, object obj) {
				base.read(strm, obj);
				TranslateTermData a = (TranslateTermData)obj;
				a.guid = strm.readString();
				a.lang1 = strm.readString();
				a.lang2 = strm.readString();
				a.lang3 = strm.readString();
				a.lang4 = strm.readString();
				a.lang5 = strm.readString();
				a.lang6 = strm.readString();
				a.lang7 = strm.readString();
				a.lang8 = strm.readString();
				a.lang9 = strm.readString();
				a.status = strm.readInt();
				a.TStamp = strm.readString();
			}
			public override void write(IxDataStream.Output strm, object obj) {
				base.write(strm, obj);
				TranslateTermData a = (TranslateTermData)obj;
				strm.writeString(a.guid);
				strm.writeString(a.lang1);
				strm.writeString(a.lang2);
				strm.writeString(a.lang3);
				strm.writeString(a.lang4);
				strm.writeString(a.lang5);
				strm.writeString(a.lang6);
				strm.writeString(a.lang7);
				strm.writeString(a.lang8);
				strm.writeString(a.lang9);
				strm.writeInt(a.status);
				strm.writeString(a.TStamp);
			}
		}
		[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
		class IxDataStreamSerializeObjHistKeyC : IxDataStream.Serialize {
			public override object createObject() {
				return new ObjHistKeyC();
			}
			public override object createArray(int size) {
				return new ObjHistKeyC[size];
			}
			public override void read(IxDataStream.Input strm, object obj) {
				ObjHistKeyC a = (ObjHistKeyC)obj;
				a.lnHistGuid = strm.readInt();
				a.lnKeyData = strm.readInt();
				if (strm.longVersion >= 7000000018L) {
					a.lnKeyDataDesc = strm.readInt();
				}
				a.lnKeyName = strm.readInt();
			}
			public override void write(IxDataStream.Output strm, object obj) {
				ObjHistKeyC a = (ObjHistKeyC)obj;
				strm.writeInt(a.lnHistGuid);
				strm.writeInt(a.lnKeyData);
				if (strm.longVersion >= 7000000018L) {
					strm.writeInt(a.lnKeyDataDesc);
				}
				strm.writeInt(a.lnKeyName);
			}
		}
		[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
		class IxDataStreamSerializeSordHistKeyC : IxDataStreamSerializeObjHistKeyC {
			public override object createObject() {
				return new SordHistKeyC();
			}
			public override object createArray(int size) {
				return new SordHistKeyC[size];
			}
			public override void read(IxDataStream.Input strm, object obj) {
				base.read(strm, obj);
				SordHistKeyC a = (SordHistKeyC)obj;
			}
			public override void write(IxDataStream.Output strm, object obj) {
				base.write(strm, obj);
				SordHistKeyC a = (SordHistKeyC)obj;
			}
		}
		[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
		class IxDataStreamSerializeMapDomain : IxDataStreamSerializeValueClass {
			public override object createObject() {
				return new MapDomain();
			}
			public override object createArray(int size) {
				return new MapDomain[size];
			}
			public override void read(IxDataStream.Input strm, object obj) {
				base.read(strm, obj);
				MapDomain a = (MapDomain)obj;
				a.copy = strm.readBoolean();
				a.name = strm.readString();
				a.replicate = strm.readBoolean();
			}
			public override void write(IxDataStream.Output strm, object obj) {
				base.write(strm, obj);
				MapDomain a = (MapDomain)obj;
				strm.writeBoolean(a.copy);
				strm.writeString(a.name);
				strm.writeBoolean(a.replicate);
			}
		}
		[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
		class IxDataStreamSerializeIdName : IxDataStreamSerializeValueClass {
			public override object createObject() {
				return new IdName();
			}
			public override object createArray(int size) {
				return new IdName[size];
			}
			public override void read(IxDataStream.Input strm, object obj) {
				base.read(strm, obj);
				IdName a = (IdName)obj;
				a.guid = strm.readString();
				a.id = strm.readInt();
				a.name = strm.readString();
			}
			public override void write(IxDataStream.Output strm, object obj) {
				base.write(strm, obj);
				IdName a = (IdName)obj;
				strm.writeString(a.guid);
				strm.writeInt(a.id);
				strm.writeString(a.name);
			}
		}
		[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
		class IxDataStreamSerializeFindByIndex : IxDataStreamSerializeValueClass {
			public override object createObject() {
				return new FindByIndex();
			}
			public override object createArray(int size) {
				return new FindByIndex[size];
			}
			public override void read(IxDataStream.Input strm, object obj) {
				base.read(strm, obj);
				FindByIndex a = (FindByIndex)obj;
				if (strm.longVersion >= 7000000010L) {
					a.acl = strm.readString();
				}
				a.delDateIso = strm.readString();
				a.desc = strm.readString();
				if (strm.longVersion >= 7000000035L) {
					a.exactName = strm.readBoolean();
				}
				a.iDateIso = strm.readString();
				a.maskId = strm.readString();
				a.name = strm.readString();
				a.objKeys = (ObjKey[])strm.readArrayObject();
				a.ownerId = strm.readString();
				if (strm.longVersion >= 7000000045L) {
					a.pathId = strm.readString();
				}
				a.xDateIso = strm.readString();
			}
			public override void write(IxDataStream.Output strm, object obj) {
				base.write(strm, obj);
				FindByIndex a = (FindByIndex)obj;
				if (strm.longVersion >= 7000000010L) {
					strm.writeString(a.acl);
				}
				strm.writeString(a.delDateIso);
				strm.writeString(a.desc);
				if (strm.longVersion >= 7000000035L) {
					strm.writeBoolean(a.exactName);
				}
				strm.writeString(a.iDateIso);
				strm.writeString(a.maskId);
				strm.writeString(a.name);
				strm.writeArrayObject(a.objKeys);
				strm.writeString(a.ownerId);
				if (strm.longVersion >= 7000000045L) {
					strm.writeString(a.pathId);
				}
				strm.writeString(a.xDateIso);
			}
		}
		[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
		class IxDataStreamSerializeExecuteScriptResult : IxDataStream.Serialize {
			public override object createObject() {
				return new ExecuteScriptResult();
			}
			public override object createArray(int size) {
				return new ExecuteScriptResult[size];
			}
			public override void read(IxDataStream.Input strm, object obj) {
				ExecuteScriptResult a = (ExecuteScriptResult)obj;
				a.errorColumn = strm.readInt();
				a.errorLine = strm.readInt();
				a.errorMessage = strm.readString();
				a.returnedString = strm.readString();
			}
			public override void write(IxDataStream.Output strm, object obj) {
				ExecuteScriptResult a = (ExecuteScriptResult)obj;
				strm.writeInt(a.errorColumn);
				strm.writeInt(a.errorLine);
				strm.writeString(a.errorMessage);
				strm.writeString(a.returnedString);
			}
		}
		[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
		class IxDataStreamSerializeEventFilter : IxDataStreamSerializeValueClass {
			public override object createObject() {
				return new EventFilter();
			}
			public override object createArray(int size) {
				return new EventFilter[size];
			}
			public override void read(IxDataStream.Input strm, object obj) {
				base.read(strm, obj);
				EventFilter a = (EventFilter)obj;
				a.busId = strm.readLong();
				a.param1 = strm.readLong();
				a.param2 = strm.readString();
				a.type = strm.readLong();
			}
			public override void write(IxDataStream.Output strm, object obj) {
				base.write(strm, obj);
				EventFilter a = (EventFilter)obj;
				strm.writeLong(a.busId);
				strm.writeLong(a.param1);
				strm.writeString(a.param2);
				strm.writeLong(a.type);
			}
		}
		[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
		class IxDataStreamSerializeEventBusC : IxDataStream.Serialize {
			public override object createObject() {
				return new EventBusC();
			}
			public override object createArray(int size) {
				return new EventBusC[size];
			}
			public override void read(IxDataStream.Input strm, object obj) {
				EventBusC a = (EventBusC)obj;
			}
			public override void write(IxDataStream.Output strm, object obj) {
				EventBusC a = (EventBusC)obj;
			}
		}
		[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
		class IxDataStreamSerializeConfigFile : IxDataStreamSerializeValueClass {
			public override object createObject() {
				return new ConfigFile();
			}
			public override object createArray(int size) {
				return new ConfigFile[size];
			}
			public override void read(IxDataStream.Input strm, object obj) {
				base.read(strm, obj);
				ConfigFile a = (ConfigFile)obj;
				a.dir = strm.readString();
				a.fileData = (FileData)strm.readObject();
				a.isDirectory = strm.readBoolean();
				a.lastModifiedISO = strm.readString();
				a.name = strm.readString();
				a.size = strm.readLong();
				a.uploadResult = strm.readString();
				a.url = strm.readString();
			}
			public override void write(IxDataStream.Output strm, object obj) {
				base.write(strm, obj);
				ConfigFile a = (ConfigFile)obj;
				strm.writeString(a.dir);
				strm.writeObject(a.fileData);
				strm.writeBoolean(a.isDirectory);
				strm.writeString(a.lastModifiedISO);
				strm.writeString(a.name);
				strm.writeLong(a.size);
				strm.writeString(a.uploadResult);
				strm.writeString(a.url);
			}
		}
		[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
		class IxDataStreamSerializeColorDataInternC : IxDataStream.Serialize {
			public override object createObject() {
				return new ColorDataInternC();
			}
			public override object createArray(int size) {
				return new ColorDataInternC[size];
			}
			public override void read(IxDataStream.Input strm, object obj) {
				ColorDataInternC a = (ColorDataInternC)obj;
				if (strm.longVersion >= 7000000003L) {
					a.lnGuid = strm.readInt();
				}
				a.lnName = strm.readInt();
				if (strm.longVersion >= 7000000003L) {
					a.lnTStamp = strm.readInt();
				}
			}
			public override void write(IxDataStream.Output strm, object obj) {
				ColorDataInternC a = (ColorDataInternC)obj;
				if (strm.longVersion >= 7000000003L) {
					strm.writeInt(a.lnGuid);
				}
				strm.writeInt(a.lnName);
				if (strm.longVersion >= 7000000003L) {
					strm.writeInt(a.lnTStamp);
				}
			}
		}
		[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
		class IxDataStreamSerializeColorDataC : IxDataStreamSerializeColorDataInternC {
			public override object createObject() {
				return new ColorDataC();
			}
			public override object createArray(int size) {
				return new ColorDataC[size];
			}
			public override void read(IxDataStream.Input strm, object obj) {
				base.read(strm, obj);
				ColorDataC a = (ColorDataC)obj;
				if (strm.longVersion >= 7000000003L) {
					a.GUID_BLUE = strm.readString();
				}
				if (strm.longVersion >= 7000000003L) {
					a.GUID_GREEN = strm.readString();
				}
				if (strm.longVersion >= 7000000003L) {
					a.GUID_RED = strm.readString();
				}
				if (strm.longVersion >= 7000000003L) {
					a.GUID_SYSTEM = strm.readString();
				}
			}
			public override void write(IxDataStream.Output strm, object obj) {
				base.write(strm, obj);
				ColorDataC a = (ColorDataC)obj;
				if (strm.longVersion >= 7000000003L) {
					strm.writeString(a.GUID_BLUE);
				}
				if (strm.longVersion >= 7000000003L) {
					strm.writeString(a.GUID_GREEN);
				}
				if (strm.longVersion >= 7000000003L) {
					strm.writeString(a.GUID_RED);
				}
				if (strm.longVersion >= 7000000003L) {
					strm.writeString(a.GUID_SYSTEM);
				}
			}
		}
		[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
		class IxDataStreamSerializeClientInfo : IxDataStreamSerializeValueClass {
			public override object createObject() {
				return new ClientInfo();
			}
			public override object createArray(int size) {
				return new ClientInfo[size];
			}
			public override void read(IxDataStream.Input strm, object obj) {
				base.read(strm, obj);
				ClientInfo a = (ClientInfo)obj;
				a.callId = strm.readString();
				a.country = strm.readString();
				a.language = strm.readString();
				if (strm.longVersion >= 8000010000L) {
					a.options = strm.readInt();
				}
				a.ticket = strm.readString();
				a.timeZone = strm.readString();
			}
			public override void write(IxDataStream.Output strm, object obj) {
				base.write(strm, obj);
				ClientInfo a = (ClientInfo)obj;
				strm.writeString(a.callId);
				strm.writeString(a.country);
				strm.writeString(a.language);
				if (strm.longVersion >= 8000010000L) {
					strm.writeInt(a.options);
				}
				strm.writeString(a.ticket);
				strm.writeString(a.timeZone);
			}
		}
		[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
		class IxDataStreamSerializeAclItemC : IxDataStream.Serialize {
			public override object createObject() {
				return new AclItemC();
			}
			public override object createArray(int size) {
				return new AclItemC[size];
			}
			public override void read(IxDataStream.Input strm, object obj) {
				AclItemC a = (AclItemC)obj;
				if (strm.longVersion >= 7000000013L) {
					a.ACL_EVERYONE = (AclItem[])strm.readArrayObject();
				}
				if (strm.longVersion >= 7000000013L) {
					a.ACL_EVERYONE_RAW = strm.readString();
				}
			}
			public override void write(IxDataStream.Output strm, object obj) {
				AclItemC a = (AclItemC)obj;
				if (strm.longVersion >= 7000000013L) {
					strm.writeArrayObject(a.ACL_EVERYONE);
				}
				if (strm.longVersion >= 7000000013L) {
					strm.writeString(a.ACL_EVERYONE_RAW);
				}
			}
		}


		class IxDataStreamMethodIXServicePortIFLogin : IxDataStream.Method {
			internal ClientInfo ci;
			internal string userName;
			internal string userPwd;
			internal string clientComputer;
			internal string runAsUser;
			internal LoginResult ixdatastreamMethodReturn;
			internal string ixdatastreamMethodException;

			public override object createObject() {
				return new IxDataStreamMethodIXServicePortIFLogin();
			}
			public override object createArray(int size) {
				return new IxDataStreamMethodIXServicePortIFLogin[size];
			}
			public override void read(IxDataStream.Input strm, object obj) {
				IxDataStreamMethodIXServicePortIFLogin o = (IxDataStreamMethodIXServicePortIFLogin)obj;
				o.ci = (ClientInfo)strm.readObject();
				o.userName = strm.readString();
				o.userPwd = strm.readString();
				o.clientComputer = strm.readString();
				o.runAsUser = strm.readString();
				o.ixdatastreamMethodReturn = (LoginResult)strm.readObject();
				o.ixdatastreamMethodException = strm.readString();
			}
			public override void write(IxDataStream.Output strm, object obj) {
				IxDataStreamMethodIXServicePortIFLogin o = (IxDataStreamMethodIXServicePortIFLogin)obj;
				strm.writeObject(o.ci);
				strm.writeString(o.userName);
				strm.writeString(o.userPwd);
				strm.writeString(o.clientComputer);
				strm.writeString(o.runAsUser);
				strm.writeObject(o.ixdatastreamMethodReturn);
				strm.writeString(o.ixdatastreamMethodException);
			}
			public override string getInterfaceName() {
				return "IXServicePortIF";
			}
			public override void execute(object targetInterface) {
				try {
					IXServicePortIF o = (IXServicePortIF)targetInterface;
					ixdatastreamMethodReturn = o.login(ci, userName, userPwd, clientComputer, runAsUser);
				} catch (System.Exception e) {
					ixdatastreamMethodException = e.ToString();
				} finally {
					ci = null;
					userName = null;
					userPwd = null;
					clientComputer = null;
					runAsUser = null;
				}
			}
		}

		class IxDataStreamMethodIXServicePortIFFindClose : IxDataStream.Method {
			internal ClientInfo ci;
			internal string searchId;
			internal string ixdatastreamMethodException;

			public override object createObject() {
				return new IxDataStreamMethodIXServicePortIFFindClose();
			}
			public override object createArray(int size) {
				return new IxDataStreamMethodIXServicePortIFFindClose[size];
			}
			public override void read(IxDataStream.Input strm, object obj) {
				IxDataStreamMethodIXServicePortIFFindClose o = (IxDataStreamMethodIXServicePortIFFindClose)obj;
				o.ci = (ClientInfo)strm.readObject();
				o.searchId = strm.readString();
				o.ixdatastreamMethodException = strm.readString();
			}
			public override void write(IxDataStream.Output strm, object obj) {
				IxDataStreamMethodIXServicePortIFFindClose o = (IxDataStreamMethodIXServicePortIFFindClose)obj;
				strm.writeObject(o.ci);
				strm.writeString(o.searchId);
				strm.writeString(o.ixdatastreamMethodException);
			}
			public override string getInterfaceName() {
				return "IXServicePortIF";
			}
			public override void execute(object targetInterface) {
				try {
					IXServicePortIF o = (IXServicePortIF)targetInterface;
					o.findClose(ci, searchId);
				} catch (System.Exception e) {
					ixdatastreamMethodException = e.ToString();
				} finally {
					ci = null;
					searchId = null;
				}
			}
		}

		class IxDataStreamMethodIXServicePortIFCreateWorkFlow : IxDataStream.Method {
			internal ClientInfo ci;
			internal string wfName;
			internal WFTypeZ typeZ;
			internal WFDiagram ixdatastreamMethodReturn;
			internal string ixdatastreamMethodException;

			public override object createObject() {
				return new IxDataStreamMethodIXServicePortIFCreateWorkFlow();
			}
			public override object createArray(int size) {
				return new IxDataStreamMethodIXServicePortIFCreateWorkFlow[size];
			}
			public override void read(IxDataStream.Input strm, object obj) {
				IxDataStreamMethodIXServicePortIFCreateWorkFlow o = (IxDataStreamMethodIXServicePortIFCreateWorkFlow)obj;
				o.ci = (ClientInfo)strm.readObject();
				o.wfName = strm.readString();
				o.typeZ = (WFTypeZ)strm.readObject();
				o.ixdatastreamMethodReturn = (WFDiagram)strm.readObject();
				o.ixdatastreamMethodException = strm.readString();
			}
			public override void write(IxDataStream.Output strm, object obj) {
				IxDataStreamMethodIXServicePortIFCreateWorkFlow o = (IxDataStreamMethodIXServicePortIFCreateWorkFlow)obj;
				strm.writeObject(o.ci);
				strm.writeString(o.wfName);
				strm.writeObject(o.typeZ);
				strm.writeObject(o.ixdatastreamMethodReturn);
				strm.writeString(o.ixdatastreamMethodException);
			}
			public override string getInterfaceName() {
				return "IXServicePortIF";
			}
			public override void execute(object targetInterface) {
				try {
					IXServicePortIF o = (IXServicePortIF)targetInterface;
					ixdatastreamMethodReturn = o.createWorkFlow(ci, wfName, typeZ);
				} catch (System.Exception e) {
					ixdatastreamMethodException = e.ToString();
				} finally {
					ci = null;
					wfName = null;
					typeZ = null;
				}
			}
		}

		class IxDataStreamMethodIXServicePortIFConfigureFulltext : IxDataStream.Method {
			internal ClientInfo ci;
			internal string userId;
			internal FulltextConfig opts;
			internal FulltextConfig ixdatastreamMethodReturn;
			internal string ixdatastreamMethodException;

			public override object createObject() {
				return new IxDataStreamMethodIXServicePortIFConfigureFulltext();
			}
			public override object createArray(int size) {
				return new IxDataStreamMethodIXServicePortIFConfigureFulltext[size];
			}
			public override void read(IxDataStream.Input strm, object obj) {
				IxDataStreamMethodIXServicePortIFConfigureFulltext o = (IxDataStreamMethodIXServicePortIFConfigureFulltext)obj;
				o.ci = (ClientInfo)strm.readObject();
				o.userId = strm.readString();
				o.opts = (FulltextConfig)strm.readObject();
				o.ixdatastreamMethodReturn = (FulltextConfig)strm.readObject();
				o.ixdatastreamMethodException = strm.readString();
			}
			public override void write(IxDataStream.Output strm, object obj) {
				IxDataStreamMethodIXServicePortIFConfigureFulltext o = (IxDataStreamMethodIXServicePortIFConfigureFulltext)obj;
				strm.writeObject(o.ci);
				strm.writeString(o.userId);
				strm.writeObject(o.opts);
				strm.writeObject(o.ixdatastreamMethodReturn);
				strm.writeString(o.ixdatastreamMethodException);
			}
			public override string getInterfaceName() {
				return "IXServicePortIF";
			}
			public override void execute(object targetInterface) {
				try {
					IXServicePortIF o = (IXServicePortIF)targetInterface;
					ixdatastreamMethodReturn = o.configureFulltext(ci, userId, opts);
				} catch (System.Exception e) {
					ixdatastreamMethodException = e.ToString();
				} finally {
					ci = null;
					userId = null;
					opts = null;
				}
			}
		}

		class IxDataStreamMethodIXServicePortIFCheckinUsers : IxDataStream.Method {
			internal ClientInfo ci;
			internal UserInfo[] userInfos;
			internal CheckinUsersZ checkinUsersZ;
			internal LockZ unlockZ;
			internal int[] ixdatastreamMethodReturn;
			internal string ixdatastreamMethodException;

			public override object createObject() {
				return new IxDataStreamMethodIXServicePortIFCheckinUsers();
			}
			public override object createArray(int size) {
				return new IxDataStreamMethodIXServicePortIFCheckinUsers[size];
			}
			public override void read(IxDataStream.Input strm, object obj) {
				IxDataStreamMethodIXServicePortIFCheckinUsers o = (IxDataStreamMethodIXServicePortIFCheckinUsers)obj;
				o.ci = (ClientInfo)strm.readObject();
				o.userInfos = (UserInfo[])strm.readArrayObject();
				o.checkinUsersZ = (CheckinUsersZ)strm.readObject();
				o.unlockZ = (LockZ)strm.readObject();
				o.ixdatastreamMethodReturn = strm.readArrayInt();
				o.ixdatastreamMethodException = strm.readString();
			}
			public override void write(IxDataStream.Output strm, object obj) {
				IxDataStreamMethodIXServicePortIFCheckinUsers o = (IxDataStreamMethodIXServicePortIFCheckinUsers)obj;
				strm.writeObject(o.ci);
				strm.writeArrayObject(o.userInfos);
				strm.writeObject(o.checkinUsersZ);
				strm.writeObject(o.unlockZ);
				strm.writeArrayInt(o.ixdatastreamMethodReturn);
				strm.writeString(o.ixdatastreamMethodException);
			}
			public override string getInterfaceName() {
				return "IXServicePortIF";
			}
			public override void execute(object targetInterface) {
				try {
					IXServicePortIF o = (IXServicePortIF)targetInterface;
					ixdatastreamMethodReturn = o.checkinUsers(ci, userInfos, checkinUsersZ, unlockZ);
				} catch (System.Exception e) {
					ixdatastreamMethodException = e.ToString();
				} finally {
					ci = null;
					userInfos = null;
					checkinUsersZ = null;
					unlockZ = null;
				}
			}
		}

		class IxDataStreamMethodIXServicePortIFCheckinReplNames : IxDataStream.Method {
			internal ClientInfo ci;
			internal ReplSetName[] replNames;
			internal LockZ unlockZ;
			internal string ixdatastreamMethodException;

			public override object createObject() {
				return new IxDataStreamMethodIXServicePortIFCheckinReplNames();
			}
			public override object createArray(int size) {
				return new IxDataStreamMethodIXServicePortIFCheckinReplNames[size];
			}
			public override void read(IxDataStream.Input strm, object obj) {
				IxDataStreamMethodIXServicePortIFCheckinReplNames o = (IxDataStreamMethodIXServicePortIFCheckinReplNames)obj;
				o.ci = (ClientInfo)strm.readObject();
				o.replNames = (ReplSetName[])strm.readArrayObject();
				o.unlockZ = (LockZ)strm.readObject();
				o.ixdatastreamMethodException = strm.readString();
			}
			public override void write(IxDataStream.Output strm, object obj) {
				IxDataStreamMethodIXServicePortIFCheckinReplNames o = (IxDataStreamMethodIXServicePortIFCheckinReplNames)obj;
				strm.writeObject(o.ci);
				strm.writeArrayObject(o.replNames);
				strm.writeObject(o.unlockZ);
				strm.writeString(o.ixdatastreamMethodException);
			}
			public override string getInterfaceName() {
				return "IXServicePortIF";
			}
			public override void execute(object targetInterface) {
				try {
					IXServicePortIF o = (IXServicePortIF)targetInterface;
					o.checkinReplNames(ci, replNames, unlockZ);
				} catch (System.Exception e) {
					ixdatastreamMethodException = e.ToString();
				} finally {
					ci = null;
					replNames = null;
					unlockZ = null;
				}
			}
		}

		class IxDataStreamMethodIXServicePortIFCheckinDocEnd : IxDataStream.Method {
			internal ClientInfo ci;
			internal Sord sord;
			internal SordZ sordZ;
			internal Document document;
			internal LockZ unlockZ;
			internal Document ixdatastreamMethodReturn;
			internal string ixdatastreamMethodException;

			public override object createObject() {
				return new IxDataStreamMethodIXServicePortIFCheckinDocEnd();
			}
			public override object createArray(int size) {
				return new IxDataStreamMethodIXServicePortIFCheckinDocEnd[size];
			}
			public override void read(IxDataStream.Input strm, object obj) {
				IxDataStreamMethodIXServicePortIFCheckinDocEnd o = (IxDataStreamMethodIXServicePortIFCheckinDocEnd)obj;
				o.ci = (ClientInfo)strm.readObject();
				o.sord = (Sord)strm.readObject();
				o.sordZ = (SordZ)strm.readObject();
				o.document = (Document)strm.readObject();
				o.unlockZ = (LockZ)strm.readObject();
				o.ixdatastreamMethodReturn = (Document)strm.readObject();
				o.ixdatastreamMethodException = strm.readString();
			}
			public override void write(IxDataStream.Output strm, object obj) {
				IxDataStreamMethodIXServicePortIFCheckinDocEnd o = (IxDataStreamMethodIXServicePortIFCheckinDocEnd)obj;
				strm.writeObject(o.ci);
				strm.writeObject(o.sord);
				strm.writeObject(o.sordZ);
				strm.writeObject(o.document);
				strm.writeObject(o.unlockZ);
				strm.writeObject(o.ixdatastreamMethodReturn);
				strm.writeString(o.ixdatastreamMethodException);
			}
			public override string getInterfaceName() {
				return "IXServicePortIF";
			}
			public override void execute(object targetInterface) {
				try {
					IXServicePortIF o = (IXServicePortIF)targetInterface;
					ixdatastreamMethodReturn = o.checkinDocEnd(ci, sord, sordZ, document, unlockZ);
				} catch (System.Exception e) {
					ixdatastreamMethodException = e.ToString();
				} finally {
					ci = null;
					sord = null;
					sordZ = null;
					document = null;
					unlockZ = null;
				}
			}
		}
	}
}
