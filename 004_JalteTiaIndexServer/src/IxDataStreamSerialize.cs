using System;
using System.Resources;
using IxDataStream = JalteTia.IndexServer.IxDataStream;
namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeUserProfileData : IxDataStreamSerializeValueClass
    {
        public override object createObject()
        {
            return new UserProfileData();
        }
        public override object createArray(int size)
        {
            return new UserProfileData[size];
        }
        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            UserProfileData data = (UserProfileData)obj;
            data.key = strm.readString();
            data.user = strm.readInt();
            data.value = strm.readString();
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            UserProfileData data = (UserProfileData)obj;
            strm.writeString(data.key);
            strm.writeInt(data.user);
            strm.writeString(data.value);
        }
    }
}
namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeTranslateTermDataC : IxDataStream.Serialize
    {
        public override object createObject()
        {
            return new TranslateTermDataC();
        }
        public override object createArray(int size)
        {
            return new TranslateTermDataC[size];
        }
        public override void read(IxDataStream.Input strm, object obj)
        {
            TranslateTermDataC data = (TranslateTermDataC)obj;
            data.lnGuid = strm.readInt();
            data.lnLang1 = strm.readInt();
            data.lnLang2 = strm.readInt();
            data.lnLang3 = strm.readInt();
            data.lnLang4 = strm.readInt();
            data.lnLang5 = strm.readInt();
            data.lnLang6 = strm.readInt();
            data.lnLang7 = strm.readInt();
            data.lnLang8 = strm.readInt();
            data.lnLang9 = strm.readInt();
            data.lnTStamp = strm.readInt();
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            TranslateTermDataC data = (TranslateTermDataC)obj;
            strm.writeInt(data.lnGuid);
            strm.writeInt(data.lnLang1);
            strm.writeInt(data.lnLang2);
            strm.writeInt(data.lnLang3);
            strm.writeInt(data.lnLang4);
            strm.writeInt(data.lnLang5);
            strm.writeInt(data.lnLang6);
            strm.writeInt(data.lnLang7);
            strm.writeInt(data.lnLang8);
            strm.writeInt(data.lnLang9);
            strm.writeInt(data.lnTStamp);
        }
    }
}
namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeReportInfo : IxDataStreamSerializeValueClass
    {
        public override object createObject()
        {
            return new ReportInfo();
        }
        public override object createArray(int size)
        {
            return new ReportInfo[size];
        }
        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            ReportInfo data = (ReportInfo)obj;
            data.action = strm.readString();
            data.actionNo = strm.readInt();
            data.actTime = strm.readInt();
            data.actTimeISO = strm.readString();
            data.comment = strm.readString();
            data.extra1 = strm.readInt();
            data.extra2 = strm.readInt();
            data.id = strm.readString();
            data.objId = strm.readInt();
            data.sessionNo = strm.readInt();
            data.text = strm.readString();
            data.userId = strm.readInt();
            data.userName = strm.readString();
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            ReportInfo data = (ReportInfo)obj;
            strm.writeString(data.action);
            strm.writeInt(data.actionNo);
            strm.writeInt(data.actTime);
            strm.writeString(data.actTimeISO);
            strm.writeString(data.comment);
            strm.writeInt(data.extra1);
            strm.writeInt(data.extra2);
            strm.writeString(data.id);
            strm.writeInt(data.objId);
            strm.writeInt(data.sessionNo);
            strm.writeString(data.text);
            strm.writeInt(data.userId);
            strm.writeString(data.userName);
        }
    }
}
namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeRepliHist : IxDataStreamSerializeValueClass
    {
        public override object createObject()
        {
            return new RepliHist();
        }
        public override object createArray(int size)
        {
            return new RepliHist[size];
        }
        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            RepliHist data = (RepliHist)obj;
            data.arcDesc = strm.readString();
            data.arcGuid = strm.readString();
            data.arcShort = strm.readString();
            data.id = strm.readInt();
            data.imEx = strm.readInt();
            data.succ = strm.readInt();
            data.tSBegin = strm.readString();
            data.tSDate = strm.readString();
            data.tSEnd = strm.readString();
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            RepliHist data = (RepliHist)obj;
            strm.writeString(data.arcDesc);
            strm.writeString(data.arcGuid);
            strm.writeString(data.arcShort);
            strm.writeInt(data.id);
            strm.writeInt(data.imEx);
            strm.writeInt(data.succ);
            strm.writeString(data.tSBegin);
            strm.writeString(data.tSDate);
            strm.writeString(data.tSEnd);
        }
    }
}
namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeNoteText : IxDataStream.Serialize
    {
        public override object createObject()
        {
            return new NoteText();
        }
        public override object createArray(int size)
        {
            return new NoteText[size];
        }
        public override void read(IxDataStream.Input strm, object obj)
        {
            NoteText data = (NoteText)obj;
            data.fontInfo = (FontInfo)strm.readObject();
            data.text = strm.readString();
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            NoteText data = (NoteText)obj;
            strm.writeObject(data.fontInfo);
            strm.writeString(data.text);
        }
    }
}
namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeNavigationInfoC : IxDataStream.Serialize
    {
        public override object createObject()
        {
            return new NavigationInfoC();
        }
        public override object createArray(int size)
        {
            return new NavigationInfoC[size];
        }
        public override void read(IxDataStream.Input strm, object obj)
        {
            NavigationInfoC data = (NavigationInfoC)obj;
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            NavigationInfoC data = (NavigationInfoC)obj;
        }
    }
}
namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeFindDirectC : IxDataStream.Serialize
    {
        public override object createObject()
        {
            return new FindDirectC();
        }
        public override object createArray(int size)
        {
            return new FindDirectC[size];
        }
        public override void read(IxDataStream.Input strm, object obj)
        {
            FindDirectC data = (FindDirectC)obj;
            data.FIELD_DELDATE = strm.readString();
            data.FIELD_DELDATE_MONTH = strm.readString();
            data.FIELD_DELDATE_YEAR = strm.readString();
            data.FIELD_DESC = strm.readString();
            data.FIELD_EXT = strm.readString();
            data.FIELD_GUID = strm.readString();
            data.FIELD_ID = strm.readString();
            data.FIELD_IDATE = strm.readString();
            data.FIELD_IDATE_MONTH = strm.readString();
            data.FIELD_IDATE_YEAR = strm.readString();
            data.FIELD_MASK_ID = strm.readString();
            data.FIELD_MASK_NAME = strm.readString();
            data.FIELD_NAME = strm.readString();
            data.FIELD_OBJ_KEY = strm.readString();
            data.FIELD_OBJ_KEY_TOKENIZED = strm.readString();
            data.FIELD_OWNER = strm.readString();
            data.FIELD_OWNER_ID = strm.readString();
            data.FIELD_TSTAMP = strm.readString();
            data.FIELD_TYPE = strm.readString();
            data.FIELD_XDATE = strm.readString();
            data.FIELD_XDATE_MONTH = strm.readString();
            data.FIELD_XDATE_YEAR = strm.readString();
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            FindDirectC data = (FindDirectC)obj;
            strm.writeString(data.FIELD_DELDATE);
            strm.writeString(data.FIELD_DELDATE_MONTH);
            strm.writeString(data.FIELD_DELDATE_YEAR);
            strm.writeString(data.FIELD_DESC);
            strm.writeString(data.FIELD_EXT);
            strm.writeString(data.FIELD_GUID);
            strm.writeString(data.FIELD_ID);
            strm.writeString(data.FIELD_IDATE);
            strm.writeString(data.FIELD_IDATE_MONTH);
            strm.writeString(data.FIELD_IDATE_YEAR);
            strm.writeString(data.FIELD_MASK_ID);
            strm.writeString(data.FIELD_MASK_NAME);
            strm.writeString(data.FIELD_NAME);
            strm.writeString(data.FIELD_OBJ_KEY);
            strm.writeString(data.FIELD_OBJ_KEY_TOKENIZED);
            strm.writeString(data.FIELD_OWNER);
            strm.writeString(data.FIELD_OWNER_ID);
            strm.writeString(data.FIELD_TSTAMP);
            strm.writeString(data.FIELD_TYPE);
            strm.writeString(data.FIELD_XDATE);
            strm.writeString(data.FIELD_XDATE_MONTH);
            strm.writeString(data.FIELD_XDATE_YEAR);
        }
    }
}
namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeEventListener : IxDataStreamSerializeValueClass
    {
        public override object createObject()
        {
            return new EventListener();
        }
        public override object createArray(int size)
        {
            return new EventListener[size];
        }
        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            EventListener data = (EventListener)obj;
            data.filters = (EventFilter[])strm.readArrayObject();
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            EventListener data = (EventListener)obj;
            strm.writeArrayObject(data.filters);
        }
    }
}
namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeAdminModeC : IxDataStream.Serialize
    {
        public override object createObject()
        {
            return new AdminModeC();
        }
        public override object createArray(int size)
        {
            return new AdminModeC[size];
        }
        public override void read(IxDataStream.Input strm, object obj)
        {
            AdminModeC data = (AdminModeC)obj;
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            AdminModeC data = (AdminModeC)obj;
        }
    }
}
namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeActivityProjectDataC : IxDataStream.Serialize
    {
        public override object createObject()
        {
            return new ActivityProjectDataC();
        }
        public override object createArray(int size)
        {
            return new ActivityProjectDataC[size];
        }
        public override void read(IxDataStream.Input strm, object obj)
        {
            ActivityProjectDataC data = (ActivityProjectDataC)obj;
            data.lnOptValue = strm.readInt();
            data.lnProject = strm.readInt();
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            ActivityProjectDataC data = (ActivityProjectDataC)obj;
            strm.writeInt(data.lnOptValue);
            strm.writeInt(data.lnProject);
        }
    }
}
namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeActivityDataC : IxDataStream.Serialize
    {
        public override object createObject()
        {
            return new ActivityDataC();
        }
        public override object createArray(int size)
        {
            return new ActivityDataC[size];
        }
        public override void read(IxDataStream.Input strm, object obj)
        {
            ActivityDataC data = (ActivityDataC)obj;
            data.lnBackAt = strm.readInt();
            data.lnBackMode = strm.readInt();
            data.lnComment = strm.readInt();
            data.lnDestination = strm.readInt();
            data.lnDueDateIso = strm.readInt();
            data.lnFileName = strm.readInt();
            data.lnGuid = strm.readInt();
            data.lnName = strm.readInt();
            data.lnObjGuid = strm.readInt();
            data.lnProject = strm.readInt();
            data.lnRevVers = strm.readInt();
            data.lnSentAtIso = strm.readInt();
            data.lnSentMode = strm.readInt();
            data.lnTStamp = strm.readInt();
            data.lnUd0 = strm.readInt();
            data.lnUd1 = strm.readInt();
            data.lnUd2 = strm.readInt();
            data.lnUd3 = strm.readInt();
            data.lnUd4 = strm.readInt();
            data.lnUd5 = strm.readInt();
            data.lnUd6 = strm.readInt();
            data.lnUd7 = strm.readInt();
            data.lnUd8 = strm.readInt();
            data.lnUd9 = strm.readInt();
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            ActivityDataC data = (ActivityDataC)obj;
            strm.writeInt(data.lnBackAt);
            strm.writeInt(data.lnBackMode);
            strm.writeInt(data.lnComment);
            strm.writeInt(data.lnDestination);
            strm.writeInt(data.lnDueDateIso);
            strm.writeInt(data.lnFileName);
            strm.writeInt(data.lnGuid);
            strm.writeInt(data.lnName);
            strm.writeInt(data.lnObjGuid);
            strm.writeInt(data.lnProject);
            strm.writeInt(data.lnRevVers);
            strm.writeInt(data.lnSentAtIso);
            strm.writeInt(data.lnSentMode);
            strm.writeInt(data.lnTStamp);
            strm.writeInt(data.lnUd0);
            strm.writeInt(data.lnUd1);
            strm.writeInt(data.lnUd2);
            strm.writeInt(data.lnUd3);
            strm.writeInt(data.lnUd4);
            strm.writeInt(data.lnUd5);
            strm.writeInt(data.lnUd6);
            strm.writeInt(data.lnUd7);
            strm.writeInt(data.lnUd8);
            strm.writeInt(data.lnUd9);
        }
    }
}
namespace JalteTia.IndexServer
{
    [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
    class IxDataStreamSerializeActivityC : IxDataStreamSerializeActivityDataC
    {
        public override object createObject()
        {
            return new ActivityC();
        }
        public override object createArray(int size)
        {
            return new ActivityC[size];
        }
        public override void read(IxDataStream.Input strm, object obj)
        {
            base.read(strm, obj);
            ActivityC data = (ActivityC)obj;
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            base.write(strm, obj);
            ActivityC data = (ActivityC)obj;
        }
    }
}
namespace JalteTia.IndexServer
{
    class IxDataStreamMethodIXServicePortIFOpenEventBus : IxDataStream.Method
    {
        internal ClientInfo ci;
        internal EventBusParams @params;
        internal long ixdatastreamMethodReturn;
        internal String ixdatastreamMethodException;
        public override object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFOpenEventBus();
        }
        public override object createArray(int size)
        {
            return new IxDataStreamMethodIXServicePortIFOpenEventBus[size];
        }
        public override void read(IxDataStream.Input strm, object obj)
        {
            IxDataStreamMethodIXServicePortIFOpenEventBus o = (IxDataStreamMethodIXServicePortIFOpenEventBus)obj;
            o.ci = (ClientInfo)strm.readObject();
            o.@params = (EventBusParams)strm.readObject();
            o.ixdatastreamMethodReturn = strm.readLong();
            o.ixdatastreamMethodException = strm.readString();
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            IxDataStreamMethodIXServicePortIFOpenEventBus o = (IxDataStreamMethodIXServicePortIFOpenEventBus)obj;
            strm.writeObject(o.ci);
            strm.writeObject(o.@params);
            strm.writeLong(o.ixdatastreamMethodReturn);
            strm.writeString(o.ixdatastreamMethodException);
        }
        public override string getInterfaceName()
        {
            return "IXServicePortIF";
        }
        public override void execute(object targetInterface)
        {
            try
            {
                IXServicePortIF target = ((IXServicePortIF)(targetInterface));
                ixdatastreamMethodReturn = target.openEventBus(ci, @params);
            }
            catch (Exception __ix_exception)
            {
                ixdatastreamMethodException = __ix_exception.ToString();
            }
            finally
            {
                ci = null;
                @params = null;
            }
        }
    }
}
namespace JalteTia.IndexServer
{
    class IxDataStreamMethodIXServicePortIFInternalReceiveEvents : IxDataStream.Method
    {
        internal ClientInfo ci;
        internal long subsId;
        internal long timeoutMillis;
        internal Event[] ixdatastreamMethodReturn;
        internal String ixdatastreamMethodException;
        public override object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFInternalReceiveEvents();
        }
        public override object createArray(int size)
        {
            return new IxDataStreamMethodIXServicePortIFInternalReceiveEvents[size];
        }
        public override void read(IxDataStream.Input strm, object obj)
        {
            IxDataStreamMethodIXServicePortIFInternalReceiveEvents o = (IxDataStreamMethodIXServicePortIFInternalReceiveEvents)obj;
            o.ci = (ClientInfo)strm.readObject();
            o.subsId = strm.readLong();
            o.timeoutMillis = strm.readLong();
            o.ixdatastreamMethodReturn = (Event[])strm.readArrayObject();
            o.ixdatastreamMethodException = strm.readString();
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            IxDataStreamMethodIXServicePortIFInternalReceiveEvents o = (IxDataStreamMethodIXServicePortIFInternalReceiveEvents)obj;
            strm.writeObject(o.ci);
            strm.writeLong(o.subsId);
            strm.writeLong(o.timeoutMillis);
            strm.writeArrayObject(o.ixdatastreamMethodReturn);
            strm.writeString(o.ixdatastreamMethodException);
        }
        public override string getInterfaceName()
        {
            return "IXServicePortIF";
        }
        public override void execute(object targetInterface)
        {
            try
            {
                IXServicePortIF target = ((IXServicePortIF)(targetInterface));
                ixdatastreamMethodReturn = target.internalReceiveEvents(ci, subsId, timeoutMillis);
            }
            catch (Exception __ix_exception)
            {
                ixdatastreamMethodException = __ix_exception.ToString();
            }
            finally
            {
                ci = null;
            }
        }
    }
}
namespace JalteTia.IndexServer
{
    class IxDataStreamMethodIXServicePortIFGetUserNames : IxDataStream.Method
    {
        internal ClientInfo ci;
        internal String[] ids;
        internal CheckoutUsersZ checkoutUsersZ;
        internal UserName[] ixdatastreamMethodReturn;
        internal String ixdatastreamMethodException;
        public override object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFGetUserNames();
        }
        public override object createArray(int size)
        {
            return new IxDataStreamMethodIXServicePortIFGetUserNames[size];
        }
        public override void read(IxDataStream.Input strm, object obj)
        {
            IxDataStreamMethodIXServicePortIFGetUserNames o = (IxDataStreamMethodIXServicePortIFGetUserNames)obj;
            o.ci = (ClientInfo)strm.readObject();
            o.ids = strm.readArrayString();
            o.checkoutUsersZ = (CheckoutUsersZ)strm.readObject();
            o.ixdatastreamMethodReturn = (UserName[])strm.readArrayObject();
            o.ixdatastreamMethodException = strm.readString();
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            IxDataStreamMethodIXServicePortIFGetUserNames o = (IxDataStreamMethodIXServicePortIFGetUserNames)obj;
            strm.writeObject(o.ci);
            strm.writeArrayString(o.ids);
            strm.writeObject(o.checkoutUsersZ);
            strm.writeArrayObject(o.ixdatastreamMethodReturn);
            strm.writeString(o.ixdatastreamMethodException);
        }
        public override string getInterfaceName()
        {
            return "IXServicePortIF";
        }
        public override void execute(object targetInterface)
        {
            try
            {
                IXServicePortIF target = ((IXServicePortIF)(targetInterface));
                ixdatastreamMethodReturn = target.getUserNames(ci, ids, checkoutUsersZ);
            }
            catch (Exception __ix_exception)
            {
                ixdatastreamMethodException = __ix_exception.ToString();
            }
            finally
            {
                ci = null;
                ids = null;
                checkoutUsersZ = null;
            }
        }
    }
}
namespace JalteTia.IndexServer
{
    class IxDataStreamMethodIXServicePortIFGetDistinctValuesOfObjKey : IxDataStream.Method
    {
        internal ClientInfo ci;
        internal String okeyName;
        internal ValuesOfObjKeyOptions opts;
        internal ValuesOfObjKey ixdatastreamMethodReturn;
        internal String ixdatastreamMethodException;
        public override object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFGetDistinctValuesOfObjKey();
        }
        public override object createArray(int size)
        {
            return new IxDataStreamMethodIXServicePortIFGetDistinctValuesOfObjKey[size];
        }
        public override void read(IxDataStream.Input strm, object obj)
        {
            IxDataStreamMethodIXServicePortIFGetDistinctValuesOfObjKey o = (IxDataStreamMethodIXServicePortIFGetDistinctValuesOfObjKey)obj;
            o.ci = (ClientInfo)strm.readObject();
            o.okeyName = strm.readString();
            o.opts = (ValuesOfObjKeyOptions)strm.readObject();
            o.ixdatastreamMethodReturn = (ValuesOfObjKey)strm.readObject();
            o.ixdatastreamMethodException = strm.readString();
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            IxDataStreamMethodIXServicePortIFGetDistinctValuesOfObjKey o = (IxDataStreamMethodIXServicePortIFGetDistinctValuesOfObjKey)obj;
            strm.writeObject(o.ci);
            strm.writeString(o.okeyName);
            strm.writeObject(o.opts);
            strm.writeObject(o.ixdatastreamMethodReturn);
            strm.writeString(o.ixdatastreamMethodException);
        }
        public override string getInterfaceName()
        {
            return "IXServicePortIF";
        }
        public override void execute(object targetInterface)
        {
            try
            {
                IXServicePortIF target = ((IXServicePortIF)(targetInterface));
                ixdatastreamMethodReturn = target.getDistinctValuesOfObjKey(ci, okeyName, opts);
            }
            catch (Exception __ix_exception)
            {
                ixdatastreamMethodException = __ix_exception.ToString();
            }
            finally
            {
                ci = null;
                okeyName = null;
                opts = null;
            }
        }
    }
}
namespace JalteTia.IndexServer
{
    class IxDataStreamMethodIXServicePortIFGetArchiveStatistics : IxDataStream.Method
    {
        internal ClientInfo ci;
        internal long opts;
        internal ArchiveStatistics ixdatastreamMethodReturn;
        internal String ixdatastreamMethodException;
        public override object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFGetArchiveStatistics();
        }
        public override object createArray(int size)
        {
            return new IxDataStreamMethodIXServicePortIFGetArchiveStatistics[size];
        }
        public override void read(IxDataStream.Input strm, object obj)
        {
            IxDataStreamMethodIXServicePortIFGetArchiveStatistics o = (IxDataStreamMethodIXServicePortIFGetArchiveStatistics)obj;
            o.ci = (ClientInfo)strm.readObject();
            o.opts = strm.readLong();
            o.ixdatastreamMethodReturn = (ArchiveStatistics)strm.readObject();
            o.ixdatastreamMethodException = strm.readString();
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            IxDataStreamMethodIXServicePortIFGetArchiveStatistics o = (IxDataStreamMethodIXServicePortIFGetArchiveStatistics)obj;
            strm.writeObject(o.ci);
            strm.writeLong(o.opts);
            strm.writeObject(o.ixdatastreamMethodReturn);
            strm.writeString(o.ixdatastreamMethodException);
        }
        public override string getInterfaceName()
        {
            return "IXServicePortIF";
        }
        public override void execute(object targetInterface)
        {
            try
            {
                IXServicePortIF target = ((IXServicePortIF)(targetInterface));
                ixdatastreamMethodReturn = target.getArchiveStatistics(ci, opts);
            }
            catch (Exception __ix_exception)
            {
                ixdatastreamMethodException = __ix_exception.ToString();
            }
            finally
            {
                ci = null;
            }
        }
    }
}
namespace JalteTia.IndexServer
{
    class IxDataStreamMethodIXServicePortIFDeleteReport : IxDataStream.Method
    {
        internal ClientInfo ci;
        internal String endDateISO;
        internal String ixdatastreamMethodException;
        public override object createObject()
        {
            return new IxDataStreamMethodIXServicePortIFDeleteReport();
        }
        public override object createArray(int size)
        {
            return new IxDataStreamMethodIXServicePortIFDeleteReport[size];
        }
        public override void read(IxDataStream.Input strm, object obj)
        {
            IxDataStreamMethodIXServicePortIFDeleteReport o = (IxDataStreamMethodIXServicePortIFDeleteReport)obj;
            o.ci = (ClientInfo)strm.readObject();
            o.endDateISO = strm.readString();
            o.ixdatastreamMethodException = strm.readString();
        }
        public override void write(IxDataStream.Output strm, object obj)
        {
            IxDataStreamMethodIXServicePortIFDeleteReport o = (IxDataStreamMethodIXServicePortIFDeleteReport)obj;
            strm.writeObject(o.ci);
            strm.writeString(o.endDateISO);
            strm.writeString(o.ixdatastreamMethodException);
        }
        public override string getInterfaceName()
        {
            return "IXServicePortIF";
        }
        public override void execute(object targetInterface)
        {
            try
            {
                IXServicePortIF target = ((IXServicePortIF)(targetInterface));
                target.deleteReport(ci, endDateISO);
            }
            catch (Exception __ix_exception)
            {
                ixdatastreamMethodException = __ix_exception.ToString();
            }
            finally
            {
                ci = null;
                endDateISO = null;
            }
        }
    }
}
