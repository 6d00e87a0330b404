using System;

namespace JalteTia.IndexServer
{
  [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
  class IxDataStreamSerializeCombineAclOptions : IxDataStream.Serialize
  {
    public override object createObject() { return new CombineAclOptions(); }
    public override object createArray(int size) { return new CombineAclOptions[size]; }

    public override void read(IxDataStream.Input strm, object obj)
    {
      CombineAclOptions x = (CombineAclOptions)obj;
      if (strm.longVersion >= 7000020005L)
        x.lhsAclStr = strm.readString();
      if (strm.longVersion >= 7000020005L)
        x.rhsAclStr = strm.readString();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
      CombineAclOptions x = (CombineAclOptions)obj;
      if (strm.longVersion >= 7000020005L)
        strm.writeString(x.lhsAclStr);
      if (strm.longVersion >= 7000020005L)
        strm.writeString(x.rhsAclStr);
    }
  }

  [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
  class IxDataStreamSerializeClientInfoC : IxDataStream.Serialize
  {
    public override object createObject() { return new ClientInfoC(); }
    public override object createArray(int size) { return new ClientInfoC[size]; }

    public override void read(IxDataStream.Input strm, object obj)
    {
      ClientInfoC x = (ClientInfoC)obj;
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
      ClientInfoC x = (ClientInfoC)obj;
    }
  }

  [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
  class IxDataStreamSerializeActivity : IxDataStreamSerializeValueClass
  {
    public override object createObject() { return new Activity(); }
    public override object createArray(int size) { return new Activity[size]; }

    public override void read(IxDataStream.Input strm, object obj)
    {
      base.read(strm, obj);

      Activity x = (Activity)obj;
      x.backAt = strm.readString();
      x.backMode = strm.readString();
      x.comment = strm.readString();
      x.destination = strm.readString();
      x.dueDateIso = strm.readString();
      x.fileName = strm.readString();
      x.guid = strm.readString();
      x.name = strm.readString();
      x.objGuid = strm.readString();
      x.prio = strm.readInt();
      x.project = strm.readString();
      x.receiverId = strm.readInt();
      x.receiverName = strm.readString();
      x.revVers = strm.readString();
      x.senderId = strm.readInt();
      x.senderName = strm.readString();
      x.sentAtIso = strm.readString();
      x.sentMode = strm.readString();
      x.TStamp = strm.readString();
      x.ud0 = strm.readString();
      x.ud1 = strm.readString();
      x.ud2 = strm.readString();
      x.ud3 = strm.readString();
      x.ud4 = strm.readString();
      x.ud5 = strm.readString();
      x.ud6 = strm.readString();
      x.ud7 = strm.readString();
      x.ud8 = strm.readString();
      x.ud9 = strm.readString();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
      base.write(strm, obj);

      Activity x = (Activity)obj;
      strm.writeString(x.backAt);
      strm.writeString(x.backMode);
      strm.writeString(x.comment);
      strm.writeString(x.destination);
      strm.writeString(x.dueDateIso);
      strm.writeString(x.fileName);
      strm.writeString(x.guid);
      strm.writeString(x.name);
      strm.writeString(x.objGuid);
      strm.writeInt(x.prio);
      strm.writeString(x.project);
      strm.writeInt(x.receiverId);
      strm.writeString(x.receiverName);
      strm.writeString(x.revVers);
      strm.writeInt(x.senderId);
      strm.writeString(x.senderName);
      strm.writeString(x.sentAtIso);
      strm.writeString(x.sentMode);
      strm.writeString(x.TStamp);
      strm.writeString(x.ud0);
      strm.writeString(x.ud1);
      strm.writeString(x.ud2);
      strm.writeString(x.ud3);
      strm.writeString(x.ud4);
      strm.writeString(x.ud5);
      strm.writeString(x.ud6);
      strm.writeString(x.ud7);
      strm.writeString(x.ud8);
      strm.writeString(x.ud9);
    }
  }

  [System.CodeDom.Compiler.GeneratedCodeAttribute("JalteTia", "1.0.0.0")]
  class IxDataStreamSerializeAclItem : IxDataStreamSerializeValueClass
  {
    public override object createObject() { return new AclItem(); }
    public override object createArray(int size) { return new AclItem[size]; }

    public override void read(IxDataStream.Input strm, object obj)
    {
      base.read(strm, obj);

      AclItem x = (AclItem)obj;
      x.access = strm.readInt();
      if (strm.longVersion >= 7000000005L)
        x.andGroups = (IdName[])strm.readArrayObject();
      x.id = strm.readInt();
      x.name = strm.readString();
      x.type = strm.readInt();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
      base.write(strm, obj);

      AclItem x = (AclItem)obj;
      strm.writeInt(x.access);
      if (strm.longVersion >= 7000000005L)
        strm.writeArrayObject(x.andGroups);
      strm.writeInt(x.id);
      strm.writeString(x.name);
      strm.writeInt(x.type);
    }
  }

  class IxDataStreamMethodIXServicePortIFTakeWorkFlowNode : IxDataStream.Method
  {
    public override object createObject() { return new IxDataStreamMethodIXServicePortIFTakeWorkFlowNode(); }
    public override object createArray(int size) { return new IxDataStreamMethodIXServicePortIFTakeWorkFlowNode[size]; }
    internal ClientInfo ci;
    internal int nFlowId;
    internal int nNodeId;
    internal string sUserId;
    internal int nFlags;
    internal LockZ lockZ;
    internal string ixdatastreamMethodException;

    public override void read(IxDataStream.Input strm, object obj)
    {
      IxDataStreamMethodIXServicePortIFTakeWorkFlowNode x = (IxDataStreamMethodIXServicePortIFTakeWorkFlowNode)obj;
      x.ci = (ClientInfo)strm.readObject();
      x.nFlowId = strm.readInt();
      x.nNodeId = strm.readInt();
      x.sUserId = strm.readString();
      x.nFlags = strm.readInt();
      x.lockZ = (LockZ)strm.readObject();
      x.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
      IxDataStreamMethodIXServicePortIFTakeWorkFlowNode x = (IxDataStreamMethodIXServicePortIFTakeWorkFlowNode)obj;
      strm.writeObject(x.ci);
      strm.writeInt(x.nFlowId);
      strm.writeInt(x.nNodeId);
      strm.writeString(x.sUserId);
      strm.writeInt(x.nFlags);
      strm.writeObject(x.lockZ);
      strm.writeString(x.ixdatastreamMethodException);
    }

    public override string getInterfaceName() { return "IXServicePortIF"; }

    public override void execute(object targetInterface)
    {
      try
      {
        IXServicePortIF pif = (IXServicePortIF)targetInterface;
        pif.takeWorkFlowNode(ci, nFlowId, nNodeId, sUserId, nFlags, lockZ);
      }
      catch (Exception ex)
      {
        ixdatastreamMethodException = ex.ToString();
      }
      finally
      {
        this.ci = null;
        this.sUserId = null;
        this.lockZ = null;
      }
    }
  }

  class IxDataStreamMethodIXServicePortIFStartExport : IxDataStream.Method
  {
    public override object createObject() { return new IxDataStreamMethodIXServicePortIFStartExport(); }
    public override object createArray(int size) { return new IxDataStreamMethodIXServicePortIFStartExport[size]; }
    internal ClientInfo ci;
    internal string[] topLevelIDs;
    internal long options;
    internal string ixdatastreamMethodReturn;
    internal string ixdatastreamMethodException;

    public override void read(IxDataStream.Input strm, object obj)
    {
      IxDataStreamMethodIXServicePortIFStartExport x = (IxDataStreamMethodIXServicePortIFStartExport)obj;
      x.ci = (ClientInfo)strm.readObject();
      x.topLevelIDs = strm.readArrayString();
      x.options = strm.readLong();
      x.ixdatastreamMethodReturn = strm.readString();
      x.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
      IxDataStreamMethodIXServicePortIFStartExport x = (IxDataStreamMethodIXServicePortIFStartExport)obj;
      strm.writeObject(x.ci);
      strm.writeArrayString(x.topLevelIDs);
      strm.writeLong(x.options);
      strm.writeString(x.ixdatastreamMethodReturn);
      strm.writeString(x.ixdatastreamMethodException);
    }

    public override string getInterfaceName() { return "IXServicePortIF"; }

    public override void execute(object targetInterface)
    {
      try
      {
        IXServicePortIF pif = (IXServicePortIF)targetInterface;
        ixdatastreamMethodReturn = pif.startExport(ci, topLevelIDs, options);
      }
      catch (Exception ex)
      {
        ixdatastreamMethodException = ex.ToString();
      }
      finally
      {
        this.ci = null;
        this.topLevelIDs = null;
      }
    }
  }

  class IxDataStreamMethodIXServicePortIFExportWorkflow : IxDataStream.Method
  {
    public override object createObject() { return new IxDataStreamMethodIXServicePortIFExportWorkflow(); }
    public override object createArray(int size) { return new IxDataStreamMethodIXServicePortIFExportWorkflow[size]; }
    internal ClientInfo ci;
    internal WorkflowExportOptions wfExportOptions;
    internal FileData ixdatastreamMethodReturn;
    internal string ixdatastreamMethodException;

    public override void read(IxDataStream.Input strm, object obj)
    {
      IxDataStreamMethodIXServicePortIFExportWorkflow x = (IxDataStreamMethodIXServicePortIFExportWorkflow)obj;
      x.ci = (ClientInfo)strm.readObject();
      x.wfExportOptions = (WorkflowExportOptions)strm.readObject();
      x.ixdatastreamMethodReturn = (FileData)strm.readObject();
      x.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
      IxDataStreamMethodIXServicePortIFExportWorkflow x = (IxDataStreamMethodIXServicePortIFExportWorkflow)obj;
      strm.writeObject(x.ci);
      strm.writeObject(x.wfExportOptions);
      strm.writeObject(x.ixdatastreamMethodReturn);
      strm.writeString(x.ixdatastreamMethodException);
    }

    public override string getInterfaceName() { return "IXServicePortIF"; }

    public override void execute(object targetInterface)
    {
      try
      {
        IXServicePortIF pif = (IXServicePortIF)targetInterface;
        ixdatastreamMethodReturn = pif.exportWorkflow(ci, wfExportOptions);
      }
      catch (Exception ex)
      {
        ixdatastreamMethodException = ex.ToString();
      }
      finally
      {
        this.ci = null;
        this.wfExportOptions = null;
      }
    }
  }

  class IxDataStreamMethodIXServicePortIFCreateRsaKeys : IxDataStream.Method
  {
    public override object createObject() { return new IxDataStreamMethodIXServicePortIFCreateRsaKeys(); }
    public override object createArray(int size) { return new IxDataStreamMethodIXServicePortIFCreateRsaKeys[size]; }
    internal ClientInfo ci;
    internal string[] ixdatastreamMethodReturn;
    internal string ixdatastreamMethodException;

    public override void read(IxDataStream.Input strm, object obj)
    {
      IxDataStreamMethodIXServicePortIFCreateRsaKeys x = (IxDataStreamMethodIXServicePortIFCreateRsaKeys)obj;
      x.ci = (ClientInfo)strm.readObject();
      x.ixdatastreamMethodReturn = strm.readArrayString();
      x.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
      IxDataStreamMethodIXServicePortIFCreateRsaKeys x = (IxDataStreamMethodIXServicePortIFCreateRsaKeys)obj;
      strm.writeObject(x.ci);
      strm.writeArrayString(x.ixdatastreamMethodReturn);
      strm.writeString(x.ixdatastreamMethodException);
    }

    public override string getInterfaceName() { return "IXServicePortIF"; }

    public override void execute(object targetInterface)
    {
      try
      {
        IXServicePortIF pif = (IXServicePortIF)targetInterface;
        ixdatastreamMethodReturn = pif.createRsaKeys(ci);
      }
      catch (Exception ex)
      {
        ixdatastreamMethodException = ex.ToString();
      }
      finally
      {
        this.ci = null;
      }
    }
  }

  class IxDataStreamMethodIXServicePortIFCreateEventBusSubscriber : IxDataStream.Method
  {
    public override object createObject() { return new IxDataStreamMethodIXServicePortIFCreateEventBusSubscriber(); }
    public override object createArray(int size) { return new IxDataStreamMethodIXServicePortIFCreateEventBusSubscriber[size]; }
    internal ClientInfo ci;
    internal long ixdatastreamMethodReturn;
    internal string ixdatastreamMethodException;

    public override void read(IxDataStream.Input strm, object obj)
    {
      IxDataStreamMethodIXServicePortIFCreateEventBusSubscriber x = (IxDataStreamMethodIXServicePortIFCreateEventBusSubscriber)obj;
      x.ci = (ClientInfo)strm.readObject();
      x.ixdatastreamMethodReturn = strm.readLong();
      x.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
      IxDataStreamMethodIXServicePortIFCreateEventBusSubscriber x = (IxDataStreamMethodIXServicePortIFCreateEventBusSubscriber)obj;
      strm.writeObject(x.ci);
      strm.writeLong(x.ixdatastreamMethodReturn);
      strm.writeString(x.ixdatastreamMethodException);
    }

    public override string getInterfaceName() { return "IXServicePortIF"; }

    public override void execute(object targetInterface)
    {
      try
      {
        IXServicePortIF pif = (IXServicePortIF)targetInterface;
        ixdatastreamMethodReturn = pif.createEventBusSubscriber(ci);
      }
      catch (Exception ex)
      {
        ixdatastreamMethodException = ex.ToString();
      }
      finally
      {
        this.ci = null;
      }
    }
  }

  class IxDataStreamMethodIXServicePortIFConfigureBackup : IxDataStream.Method
  {
    public override object createObject() { return new IxDataStreamMethodIXServicePortIFConfigureBackup(); }
    public override object createArray(int size) { return new IxDataStreamMethodIXServicePortIFConfigureBackup[size]; }
    internal ClientInfo ci;
    internal BackupProfile[] backupProfiles;
    internal BackupProfile[] ixdatastreamMethodReturn;
    internal string ixdatastreamMethodException;

    public override void read(IxDataStream.Input strm, object obj)
    {
      IxDataStreamMethodIXServicePortIFConfigureBackup x = (IxDataStreamMethodIXServicePortIFConfigureBackup)obj;
      x.ci = (ClientInfo)strm.readObject();
      x.backupProfiles = (BackupProfile[])strm.readArrayObject();
      x.ixdatastreamMethodReturn = (BackupProfile[])strm.readArrayObject();
      x.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
      IxDataStreamMethodIXServicePortIFConfigureBackup x = (IxDataStreamMethodIXServicePortIFConfigureBackup)obj;
      strm.writeObject(x.ci);
      strm.writeArrayObject(x.backupProfiles);
      strm.writeArrayObject(x.ixdatastreamMethodReturn);
      strm.writeString(x.ixdatastreamMethodException);
    }

    public override string getInterfaceName() { return "IXServicePortIF"; }

    public override void execute(object targetInterface)
    {
      try
      {
        IXServicePortIF pif = (IXServicePortIF)targetInterface;
        ixdatastreamMethodReturn = pif.configureBackup(ci, backupProfiles);
      }
      catch (Exception ex)
      {
        ixdatastreamMethodException = ex.ToString();
      }
      finally
      {
        this.ci = null;
        this.backupProfiles = null;
      }
    }
  }

  class IxDataStreamMethodIXServicePortIFCollectWorkFlows : IxDataStream.Method
  {
    public override object createObject() { return new IxDataStreamMethodIXServicePortIFCollectWorkFlows(); }
    public override object createArray(int size) { return new IxDataStreamMethodIXServicePortIFCollectWorkFlows[size]; }
    internal ClientInfo ci;
    internal WFTypeZ typeZ;
    internal IdName[] ixdatastreamMethodReturn;
    internal string ixdatastreamMethodException;

    public override void read(IxDataStream.Input strm, object obj)
    {
      IxDataStreamMethodIXServicePortIFCollectWorkFlows x = (IxDataStreamMethodIXServicePortIFCollectWorkFlows)obj;
      x.ci = (ClientInfo)strm.readObject();
      x.typeZ = (WFTypeZ)strm.readObject();
      x.ixdatastreamMethodReturn = (IdName[])strm.readArrayObject();
      x.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
      IxDataStreamMethodIXServicePortIFCollectWorkFlows x = (IxDataStreamMethodIXServicePortIFCollectWorkFlows)obj;
      strm.writeObject(x.ci);
      strm.writeObject(x.typeZ);
      strm.writeArrayObject(x.ixdatastreamMethodReturn);
      strm.writeString(x.ixdatastreamMethodException);
    }

    public override string getInterfaceName() { return "IXServicePortIF"; }

    public override void execute(object targetInterface)
    {
      try
      {
        IXServicePortIF pif = (IXServicePortIF)targetInterface;
        ixdatastreamMethodReturn = pif.collectWorkFlows(ci, typeZ);
      }
      catch (Exception ex)
      {
        ixdatastreamMethodException = ex.ToString();
      }
      finally
      {
        this.ci = null;
        this.typeZ = null;
      }
    }
  }

  class IxDataStreamMethodIXServicePortIFCheckoutWorkflowTemplate : IxDataStream.Method
  {
    public override object createObject() { return new IxDataStreamMethodIXServicePortIFCheckoutWorkflowTemplate(); }
    public override object createArray(int size) { return new IxDataStreamMethodIXServicePortIFCheckoutWorkflowTemplate[size]; }
    internal ClientInfo ci;
    internal string flowId;
    internal string versionId;
    internal WFDiagramZ wfZ;
    internal LockZ lockZ;
    internal WFDiagram ixdatastreamMethodReturn;
    internal string ixdatastreamMethodException;

    public override void read(IxDataStream.Input strm, object obj)
    {
      IxDataStreamMethodIXServicePortIFCheckoutWorkflowTemplate x = (IxDataStreamMethodIXServicePortIFCheckoutWorkflowTemplate)obj;
      x.ci = (ClientInfo)strm.readObject();
      x.flowId = strm.readString();
      x.versionId = strm.readString();
      x.wfZ = (WFDiagramZ)strm.readObject();
      x.lockZ = (LockZ)strm.readObject();
      x.ixdatastreamMethodReturn = (WFDiagram)strm.readObject();
      x.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
      IxDataStreamMethodIXServicePortIFCheckoutWorkflowTemplate x = (IxDataStreamMethodIXServicePortIFCheckoutWorkflowTemplate)obj;
      strm.writeObject(x.ci);
      strm.writeString(x.flowId);
      strm.writeString(x.versionId);
      strm.writeObject(x.wfZ);
      strm.writeObject(x.lockZ);
      strm.writeObject(x.ixdatastreamMethodReturn);
      strm.writeString(x.ixdatastreamMethodException);
    }

    public override string getInterfaceName() { return "IXServicePortIF"; }

    public override void execute(object targetInterface)
    {
      try
      {
        IXServicePortIF pif = (IXServicePortIF)targetInterface;
        ixdatastreamMethodReturn = pif.checkoutWorkflowTemplate(ci, flowId, versionId, wfZ, lockZ);
      }
      catch (Exception ex)
      {
        ixdatastreamMethodException = ex.ToString();
      }
      finally
      {
        this.ci = null;
        this.flowId = null;
        this.versionId = null;
        this.wfZ = null;
        this.lockZ = null;
      }
    }
  }

  class IxDataStreamMethodIXServicePortIFCheckoutWorkFlow : IxDataStream.Method
  {
    public override object createObject() { return new IxDataStreamMethodIXServicePortIFCheckoutWorkFlow(); }
    public override object createArray(int size) { return new IxDataStreamMethodIXServicePortIFCheckoutWorkFlow[size]; }
    internal ClientInfo ci;
    internal string flowId;
    internal WFTypeZ typeZ;
    internal WFDiagramZ workFlowDiagramZ;
    internal LockZ lockZ;
    internal WFDiagram ixdatastreamMethodReturn;
    internal string ixdatastreamMethodException;

    public override void read(IxDataStream.Input strm, object obj)
    {
      IxDataStreamMethodIXServicePortIFCheckoutWorkFlow x = (IxDataStreamMethodIXServicePortIFCheckoutWorkFlow)obj;
      x.ci = (ClientInfo)strm.readObject();
      x.flowId = strm.readString();
      x.typeZ = (WFTypeZ)strm.readObject();
      x.workFlowDiagramZ = (WFDiagramZ)strm.readObject();
      x.lockZ = (LockZ)strm.readObject();
      x.ixdatastreamMethodReturn = (WFDiagram)strm.readObject();
      x.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
      IxDataStreamMethodIXServicePortIFCheckoutWorkFlow x = (IxDataStreamMethodIXServicePortIFCheckoutWorkFlow)obj;
      strm.writeObject(x.ci);
      strm.writeString(x.flowId);
      strm.writeObject(x.typeZ);
      strm.writeObject(x.workFlowDiagramZ);
      strm.writeObject(x.lockZ);
      strm.writeObject(x.ixdatastreamMethodReturn);
      strm.writeString(x.ixdatastreamMethodException);
    }

    public override string getInterfaceName() { return "IXServicePortIF"; }

    public override void execute(object targetInterface)
    {
      try
      {
        IXServicePortIF pif = (IXServicePortIF)targetInterface;
        ixdatastreamMethodReturn = pif.checkoutWorkFlow(ci, flowId, typeZ, workFlowDiagramZ, lockZ);
      }
      catch (Exception ex)
      {
        ixdatastreamMethodException = ex.ToString();
      }
      finally
      {
        this.ci = null;
        this.flowId = null;
        this.typeZ = null;
        this.workFlowDiagramZ = null;
        this.lockZ = null;
      }
    }
  }

  class IxDataStreamMethodIXServicePortIFCheckoutNoteTemplates : IxDataStream.Method
  {
    public override object createObject() { return new IxDataStreamMethodIXServicePortIFCheckoutNoteTemplates(); }
    public override object createArray(int size) { return new IxDataStreamMethodIXServicePortIFCheckoutNoteTemplates[size]; }
    internal ClientInfo ci;
    internal string userId;
    internal string[] ids;
    internal NoteTemplateZ ntemplZ;
    internal LockZ lockZ;
    internal NoteTemplate[] ixdatastreamMethodReturn;
    internal string ixdatastreamMethodException;

    public override void read(IxDataStream.Input strm, object obj)
    {
      IxDataStreamMethodIXServicePortIFCheckoutNoteTemplates x = (IxDataStreamMethodIXServicePortIFCheckoutNoteTemplates)obj;
      x.ci = (ClientInfo)strm.readObject();
      x.userId = strm.readString();
      x.ids = strm.readArrayString();
      x.ntemplZ = (NoteTemplateZ)strm.readObject();
      x.lockZ = (LockZ)strm.readObject();
      x.ixdatastreamMethodReturn = (NoteTemplate[])strm.readArrayObject();
      x.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
      IxDataStreamMethodIXServicePortIFCheckoutNoteTemplates x = (IxDataStreamMethodIXServicePortIFCheckoutNoteTemplates)obj;
      strm.writeObject(x.ci);
      strm.writeString(x.userId);
      strm.writeArrayString(x.ids);
      strm.writeObject(x.ntemplZ);
      strm.writeObject(x.lockZ);
      strm.writeArrayObject(x.ixdatastreamMethodReturn);
      strm.writeString(x.ixdatastreamMethodException);
    }

    public override string getInterfaceName() { return "IXServicePortIF"; }

    public override void execute(object targetInterface)
    {
      try
      {
        IXServicePortIF pif = (IXServicePortIF)targetInterface;
        ixdatastreamMethodReturn = pif.checkoutNoteTemplates(ci, userId, ids, ntemplZ, lockZ);
      }
      catch (Exception ex)
      {
        ixdatastreamMethodException = ex.ToString();
      }
      finally
      {
        this.ci = null;
        this.userId = null;
        this.ids = null;
        this.ntemplZ = null;
        this.lockZ = null;
      }
    }
  }

  class IxDataStreamMethodIXServicePortIFCheckinDocsEnd : IxDataStream.Method
  {
    public override object createObject() { return new IxDataStreamMethodIXServicePortIFCheckinDocsEnd(); }
    public override object createArray(int size) { return new IxDataStreamMethodIXServicePortIFCheckinDocsEnd[size]; }
    internal ClientInfo ci;
    internal Sord[] sords;
    internal SordZ[] sordZs;
    internal Document[] documents;
    internal LockZ unlockZ;
    internal Document[] ixdatastreamMethodReturn;
    internal string ixdatastreamMethodException;

    public override void read(IxDataStream.Input strm, object obj)
    {
      IxDataStreamMethodIXServicePortIFCheckinDocsEnd x = (IxDataStreamMethodIXServicePortIFCheckinDocsEnd)obj;
      x.ci = (ClientInfo)strm.readObject();
      x.sords = (Sord[])strm.readArrayObject();
      x.sordZs = (SordZ[])strm.readArrayObject();
      x.documents = (Document[])strm.readArrayObject();
      x.unlockZ = (LockZ)strm.readObject();
      x.ixdatastreamMethodReturn = (Document[])strm.readArrayObject();
      x.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
      IxDataStreamMethodIXServicePortIFCheckinDocsEnd x = (IxDataStreamMethodIXServicePortIFCheckinDocsEnd)obj;
      strm.writeObject(x.ci);
      strm.writeArrayObject(x.sords);
      strm.writeArrayObject(x.sordZs);
      strm.writeArrayObject(x.documents);
      strm.writeObject(x.unlockZ);
      strm.writeArrayObject(x.ixdatastreamMethodReturn);
      strm.writeString(x.ixdatastreamMethodException);
    }

    public override string getInterfaceName() { return "IXServicePortIF"; }

    public override void execute(object targetInterface)
    {
      try
      {
        IXServicePortIF pif = (IXServicePortIF)targetInterface;
        ixdatastreamMethodReturn = pif.checkinDocsEnd(ci, sords, sordZs, documents, unlockZ);
      }
      catch (Exception ex)
      {
        ixdatastreamMethodException = ex.ToString();
      }
      finally
      {
        this.ci = null;
        this.sords = null;
        this.sordZs = null;
        this.documents = null;
        this.unlockZ = null;
      }
    }
  }

  class IxDataStreamMethodIXServicePortIFCheckinColors : IxDataStream.Method
  {
    public override object createObject() { return new IxDataStreamMethodIXServicePortIFCheckinColors(); }
    public override object createArray(int size) { return new IxDataStreamMethodIXServicePortIFCheckinColors[size]; }
    internal ClientInfo ci;
    internal ColorData[] colors;
    internal LockZ unlockZ;
    internal string ixdatastreamMethodException;

    public override void read(IxDataStream.Input strm, object obj)
    {
      IxDataStreamMethodIXServicePortIFCheckinColors x = (IxDataStreamMethodIXServicePortIFCheckinColors)obj;
      x.ci = (ClientInfo)strm.readObject();
      x.colors = (ColorData[])strm.readArrayObject();
      x.unlockZ = (LockZ)strm.readObject();
      x.ixdatastreamMethodException = strm.readString();
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
      IxDataStreamMethodIXServicePortIFCheckinColors x = (IxDataStreamMethodIXServicePortIFCheckinColors)obj;
      strm.writeObject(x.ci);
      strm.writeArrayObject(x.colors);
      strm.writeObject(x.unlockZ);
      strm.writeString(x.ixdatastreamMethodException);
    }

    public override string getInterfaceName() { return "IXServicePortIF"; }

    public override void execute(object targetInterface)
    {
      try
      {
        IXServicePortIF pif = (IXServicePortIF)targetInterface;
        pif.checkinColors(ci, colors, unlockZ);
      }
      catch (Exception ex)
      {
        ixdatastreamMethodException = ex.ToString();
      }
      finally
      {
        this.ci = null;
        this.colors = null;
        this.unlockZ = null;
      }
    }
  }
}
