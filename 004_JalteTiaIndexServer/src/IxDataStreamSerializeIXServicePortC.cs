namespace JalteTia.IndexServer {
  [System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
  internal class IxDataStreamSerializeIXServicePortC
    : IxDataStream.Serialize
  {
    public override object createObject()
    {
      return new IXServicePortC();
    }

    public override object createArray(int size)
    {
      return new IXServicePortC[size];
    }

    public override void read(IxDataStream.Input strm, object obj)
    {
      IXServicePortC o = (IXServicePortC)obj;
      o.ACCESS = (AccessC)strm.readObject();
      o.ACL_ITEM = (AclItemC)strm.readObject();
      o.ACTIVITY = (ActivityC)strm.readObject();
      o.ACTIVITY_PROJECT = (ActivityProjectC)strm.readObject();
      if (strm.longVersion >= 7000040022L) {
      o.ADMIN_MODE = (AdminModeC)strm.readObject();
      }
      o.ALERT = (AlertC)strm.readObject();
      if (strm.longVersion >= 7000040019L) {
      o.ANY = (AnyC)strm.readObject();
      }
      if (strm.longVersion >= 7000020009L) {
      o.ARCHIVE_STATISTICS_OPTIONS = (ArchiveStatisticsOptionsC)strm.readObject();
      }
      o.ARCHIVING_MODE = (ArchivingModeC)strm.readObject();
      o.CHECKIN_USERS = (CheckinUsersC)strm.readObject();
      o.CHECKOUT_USERS = (CheckoutUsersC)strm.readObject();
      o.COLOR = (ColorDataC)strm.readObject();
      o.CONFIG_FILE = (ConfigFileC)strm.readObject();
      o.COPY_SORD = (CopySordC)strm.readObject();
      o.COUNTER_INFO = (CounterInfoC)strm.readObject();
      o.DOC_MASK = (DocMaskC)strm.readObject();
      o.DOC_MASK_LINE = (DocMaskLineC)strm.readObject();
      o.DOC_VERSION = (DocVersionC)strm.readObject();
      o.EDIT_INFO = (EditInfoC)strm.readObject();
      if (strm.longVersion >= 7000040003L) {
      o.RENMERIO = (RenmeRioC)strm.readObject();
      }
      if (strm.longVersion >= 8000010000L) {
      o.EVENT_BUS = (EventBusC)strm.readObject();
      }
      o.EXPORT_OPTIONS = (ExportOptionsC)strm.readObject();
      if (strm.longVersion >= 8000000001L) {
      o.FIND_DIRECT = (FindDirectC)strm.readObject();
      }
      if (strm.longVersion >= 7000040023L) {
      o.FULLTEXT_CONFIG = (FulltextConfigC)strm.readObject();
      }
      o.IMPORT_OPTIONS = (ImportOptionsC)strm.readObject();
      if (strm.longVersion >= 6000093L) {
      o.INVALIDATE_CACHE = (InvalidateCacheC)strm.readObject();
      }
      o.IXEXCEPTION = (IXExceptionC)strm.readObject();
      o.KEYWORD = (KeywordC)strm.readObject();
      o.LINK_SORD = (LinkSordC)strm.readObject();
      o.LOCK = (LockC)strm.readObject();
      if (strm.longVersion >= 7000040001L) {
      o.MAP_CONFIG = (MapDomainC)strm.readObject();
      }
      o.NAV_INFO = (NavigationInfoC)strm.readObject();
      o.NOTE = (NoteC)strm.readObject();
      if (strm.longVersion >= 7000000025L) {
      o.NOTE_FREEHAND = (NoteFreehandC)strm.readObject();
      }
      if (strm.longVersion >= 7000000024L) {
      o.NOTE_TEMPLATE = (NoteTemplateC)strm.readObject();
      }
      o.OBJ_KEY = (ObjKeyC)strm.readObject();
      o.PROCESS_INFO = (ProcessInfoC)strm.readObject();
      o.REMINDER = (ReminderC)strm.readObject();
      o.REPL_SET_NAME = (ReplSetNameC)strm.readObject();
      o.REPORT = (ReportC)strm.readObject();
      o.REPORT_INFO = (ReportInfoC)strm.readObject();
      o.REPORT_MODE = (ReportModeC)strm.readObject();
      o.REPORT_OPTIONS = (ReportOptionsC)strm.readObject();
      o.SEARCH_MODE = (SearchModeC)strm.readObject();
      if (strm.longVersion >= 7000040021L) {
      o.SEARCH_TERMS = (SearchTermsC)strm.readObject();
      }
      if (strm.longVersion >= 7000040026L) {
      o.SERVER_INFO_DM = (ServerInfoDMC)strm.readObject();
      }
      o.SERVER_STATE = (ServerStateC)strm.readObject();
      o.SESSION_OPTIONS = (SessionOptionsC)strm.readObject();
      o.SORD = (SordC)strm.readObject();
      o.SORD_HIST = (SordHistC)strm.readObject();
      o.SORD_HIST_KEY = (SordHistKeyC)strm.readObject();
      o.SORD_TYPE = (SordTypeC)strm.readObject();
      o.SORT_ORDER = (SortOrderC)strm.readObject();
      o.STORE_INFO = (StoreInfoC)strm.readObject();
      o.TAKE_NODE = (WFTakeNodeC)strm.readObject();
      o.THESAURUS = (ThesaurusC)strm.readObject();
      o.USER_INFO = (UserInfoC)strm.readObject();
      o.USER_PROFILE = (UserProfileC)strm.readObject();
      o.USER_TASK_PRIORITY = (UserTaskPriorityC)strm.readObject();
      o.USER_TASK_SORT_ORDER = (UserTaskSortOrderC)strm.readObject();
      o.VT_DOC = (VtDocC)strm.readObject();
      o.WORKFLOW = (WFDiagramC)strm.readObject();
      o.WORKFLOW_NODE = (WFNodeC)strm.readObject();
      o.WORKFLOW_NODE_ASSOC_TYPE = (WFNodeMatrixC)strm.readObject();
      o.WORKFLOW_TYPE = (WFTypeC)strm.readObject();
      if (strm.longVersion >= 7000000008L) {
      o.WORKFLOW_VERSION = (WFVersionC)strm.readObject();
      }
    }

    public override void write(IxDataStream.Output strm, object obj)
    {
      IXServicePortC o = (IXServicePortC)obj;
      strm.writeObject(o.ACCESS);
      strm.writeObject(o.ACL_ITEM);
      strm.writeObject(o.ACTIVITY);
      strm.writeObject(o.ACTIVITY_PROJECT);
      if (strm.longVersion >= 7000040022L) {
      strm.writeObject(o.ADMIN_MODE);
      }
      strm.writeObject(o.ALERT);
      if (strm.longVersion >= 7000040019L) {
      strm.writeObject(o.ANY);
      }
      if (strm.longVersion >= 7000020009L) {
      strm.writeObject(o.ARCHIVE_STATISTICS_OPTIONS);
      }
      strm.writeObject(o.ARCHIVING_MODE);
      strm.writeObject(o.CHECKIN_USERS);
      strm.writeObject(o.CHECKOUT_USERS);
      strm.writeObject(o.COLOR);
      strm.writeObject(o.CONFIG_FILE);
      strm.writeObject(o.COPY_SORD);
      strm.writeObject(o.COUNTER_INFO);
      strm.writeObject(o.DOC_MASK);
      strm.writeObject(o.DOC_MASK_LINE);
      strm.writeObject(o.DOC_VERSION);
      strm.writeObject(o.EDIT_INFO);
      if (strm.longVersion >= 7000040003L) {
      strm.writeObject(o.RENMERIO);
      }
      if (strm.longVersion >= 8000010000L) {
      strm.writeObject(o.EVENT_BUS);
      }
      strm.writeObject(o.EXPORT_OPTIONS);
      if (strm.longVersion >= 8000000001L) {
      strm.writeObject(o.FIND_DIRECT);
      }
      if (strm.longVersion >= 7000040023L) {
      strm.writeObject(o.FULLTEXT_CONFIG);
      }
      strm.writeObject(o.IMPORT_OPTIONS);
      if (strm.longVersion >= 6000093L) {
      strm.writeObject(o.INVALIDATE_CACHE);
      }
      strm.writeObject(o.IXEXCEPTION);
      strm.writeObject(o.KEYWORD);
      strm.writeObject(o.LINK_SORD);
      strm.writeObject(o.LOCK);
      if (strm.longVersion >= 7000040001L) {
      strm.writeObject(o.MAP_CONFIG);
      }
      strm.writeObject(o.NAV_INFO);
      strm.writeObject(o.NOTE);
      if (strm.longVersion >= 7000000025L) {
      strm.writeObject(o.NOTE_FREEHAND);
      }
      if (strm.longVersion >= 7000000024L) {
      strm.writeObject(o.NOTE_TEMPLATE);
      }
      strm.writeObject(o.OBJ_KEY);
      strm.writeObject(o.PROCESS_INFO);
      strm.writeObject(o.REMINDER);
      strm.writeObject(o.REPL_SET_NAME);
      strm.writeObject(o.REPORT);
      strm.writeObject(o.REPORT_INFO);
      strm.writeObject(o.REPORT_MODE);
      strm.writeObject(o.REPORT_OPTIONS);
      strm.writeObject(o.SEARCH_MODE);
      if (strm.longVersion >= 7000040021L) {
      strm.writeObject(o.SEARCH_TERMS);
      }
      if (strm.longVersion >= 7000040026L) {
      strm.writeObject(o.SERVER_INFO_DM);
      }
      strm.writeObject(o.SERVER_STATE);
      strm.writeObject(o.SESSION_OPTIONS);
      strm.writeObject(o.SORD);
      strm.writeObject(o.SORD_HIST);
      strm.writeObject(o.SORD_HIST_KEY);
      strm.writeObject(o.SORD_TYPE);
      strm.writeObject(o.SORT_ORDER);
      strm.writeObject(o.STORE_INFO);
      strm.writeObject(o.TAKE_NODE);
      strm.writeObject(o.THESAURUS);
      strm.writeObject(o.USER_INFO);
      strm.writeObject(o.USER_PROFILE);
      strm.writeObject(o.USER_TASK_PRIORITY);
      strm.writeObject(o.USER_TASK_SORT_ORDER);
      strm.writeObject(o.VT_DOC);
      strm.writeObject(o.WORKFLOW);
      strm.writeObject(o.WORKFLOW_NODE);
      strm.writeObject(o.WORKFLOW_NODE_ASSOC_TYPE);
      strm.writeObject(o.WORKFLOW_TYPE);
      if (strm.longVersion >= 7000000008L) {
      strm.writeObject(o.WORKFLOW_VERSION);
      }
    }
  }
}
