/*
 * Gathers one field per C class, so callers reach each group as a member of a single object, such
 * as COLOR for colour data. No field has an initializer and the class has no constructor, so every
 * field is null until something assigns it. Only STREAM_VERSION carries a value here.
 */
namespace JalteTia.IndexServer
{
  public class IXServicePortC
  {
    /// <summary>Newest stream version this client writes and reads (guards go up to 8.0.10.6).</summary>
    public const string STREAM_VERSION = "8.0.10.6";
    public AccessC ACCESS;
    public AclItemC ACL_ITEM;
    public ActivityC ACTIVITY;
    public ActivityProjectC ACTIVITY_PROJECT;
    public AdminModeC ADMIN_MODE;
    public AlertC ALERT;
    public AnyC ANY;
    public ArchiveStatisticsOptionsC ARCHIVE_STATISTICS_OPTIONS;
    public ArchivingModeC ARCHIVING_MODE;
    public CheckinUsersC CHECKIN_USERS;
    public CheckoutUsersC CHECKOUT_USERS;
    /// <summary>
    /// Typed as ColorDataC, so COLOR also carries the ln fields of ColorDataInternC.
    /// </summary>
    public ColorDataC COLOR;
    public ConfigFileC CONFIG_FILE;
    public CopySordC COPY_SORD;
    public CounterInfoC COUNTER_INFO;
    /// <summary>
    /// DocMaskC extends DocMaskDataC, so DOC_MASK gives both its GUID_ fields and every ln field,
    /// lnAcl included.
    /// </summary>
    public DocMaskC DOC_MASK;
    public DocMaskLineC DOC_MASK_LINE;
    public DocVersionC DOC_VERSION;
    /// <summary>
    /// EditInfoC holds only a const and a static field, which C# reaches through the type name, not
    /// through EDIT_INFO.
    /// </summary>
    public EditInfoC EDIT_INFO;
    public RenmeRioC RENMERIO;
    public EventBusC EVENT_BUS;
    public ExportOptionsC EXPORT_OPTIONS;
    public FindDirectC FIND_DIRECT;
    public FulltextConfigC FULLTEXT_CONFIG;
    public ImportOptionsC IMPORT_OPTIONS;
    public InvalidateCacheC INVALIDATE_CACHE;
    public IXExceptionC IXEXCEPTION;
    public KeywordC KEYWORD;
    public LinkSordC LINK_SORD;
    public LockC LOCK;
    public MapDomainC MAP_CONFIG;
    public NavigationInfoC NAV_INFO;
    public NoteC NOTE;
    public NoteFreehandC NOTE_FREEHAND;
    public NoteTemplateC NOTE_TEMPLATE;
    public ObjKeyC OBJ_KEY;
    public ProcessInfoC PROCESS_INFO;
    public ReminderC REMINDER;
    public ReplSetNameC REPL_SET_NAME;
    public ReportC REPORT;
    public ReportInfoC REPORT_INFO;
    public ReportModeC REPORT_MODE;
    public ReportOptionsC REPORT_OPTIONS;
    public SearchModeC SEARCH_MODE;
    public SearchTermsC SEARCH_TERMS;
    public ServerInfoDMC SERVER_INFO_DM;
    public ServerStateC SERVER_STATE;
    public SessionOptionsC SESSION_OPTIONS;
    public SordC SORD;
    public SordHistC SORD_HIST;
    public SordHistKeyC SORD_HIST_KEY;
    public SordTypeC SORD_TYPE;
    public SortOrderC SORT_ORDER;
    public StoreInfoC STORE_INFO;
    public WFTakeNodeC TAKE_NODE;
    public ThesaurusC THESAURUS;
    public UserInfoC USER_INFO;
    public UserProfileC USER_PROFILE;
    public UserTaskPriorityC USER_TASK_PRIORITY;
    public UserTaskSortOrderC USER_TASK_SORT_ORDER;
    public VtDocC VT_DOC;
    public WFDiagramC WORKFLOW;
    public WFNodeC WORKFLOW_NODE;
    /// <summary>
    /// The type of this field is WFNodeMatrixC, so the field name and the type name differ.
    /// </summary>
    public WFNodeMatrixC WORKFLOW_NODE_ASSOC_TYPE;
    public WFTypeC WORKFLOW_TYPE;
    public WFVersionC WORKFLOW_VERSION;
  }
}
