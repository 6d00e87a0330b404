namespace JalteTia.IndexServer {
  [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
  internal class IxDataStreamSerializeFindResult
    : IxDataStreamSerializeValueClass
  {
    public override object createObject()
    {
      return new FindResult();
    }

    public override object createArray(int size)
    {
      return new FindResult[size];
    }

    public override void read(IxDataStream.Input strm, object obj)
    {
      base.read(strm, obj);
      FindResult o = (FindResult)obj;
      o.breakTimeout = strm.readBoolean();
      o.breakTotalCount = strm.readBoolean();
      o.configFiles = (ConfigFile[])strm.readArrayObject();
      o.count = strm.readInt();
      if (strm.longVersion >= 7000040004L) {
      o.estimatedCount = strm.readInt();
      }
      if (strm.longVersion >= 7000040008L) {
      o.fulltextCtrlResultItems = (FindByFulltextCtrlResultItem[])strm.readArrayObject();
      }
      if (strm.longVersion >= 7000040002L) {
      o.fulltextResultItems = (FindByFulltextResultItem[])strm.readArrayObject();
      }
      o.ids = strm.readArrayString();
      o.moreResults = strm.readBoolean();
      o.reportInfos = (ReportInfo[])strm.readArrayObject();
      o.searchId = strm.readString();
      o.sords = (Sord[])strm.readArrayObject();
      o.tasks = (UserTask[])strm.readArrayObject();
      if (strm.longVersion >= 7000000000L) {
      o.translateTerms = (TranslateTerm[])strm.readArrayObject();
      }
      if (strm.longVersion >= 6000094L) {
      o.workflows = (WFDiagram[])strm.readArrayObject();
      }
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
      base.write(strm, obj);
      FindResult o = (FindResult)obj;
      strm.writeBoolean(o.breakTimeout);
      strm.writeBoolean(o.breakTotalCount);
      strm.writeArrayObject(o.configFiles);
      strm.writeInt(o.count);
      if (strm.longVersion >= 7000040004L) {
      strm.writeInt(o.estimatedCount);
      }
      if (strm.longVersion >= 7000040008L) {
      strm.writeArrayObject(o.fulltextCtrlResultItems);
      }
      if (strm.longVersion >= 7000040002L) {
      strm.writeArrayObject(o.fulltextResultItems);
      }
      strm.writeArrayString(o.ids);
      strm.writeBoolean(o.moreResults);
      strm.writeArrayObject(o.reportInfos);
      strm.writeString(o.searchId);
      strm.writeArrayObject(o.sords);
      strm.writeArrayObject(o.tasks);
      if (strm.longVersion >= 7000000000L) {
      strm.writeArrayObject(o.translateTerms);
      }
      if (strm.longVersion >= 6000094L) {
      strm.writeArrayObject(o.workflows);
      }
    }
  }
}
