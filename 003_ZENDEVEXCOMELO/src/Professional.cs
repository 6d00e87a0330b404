/*
 * Declares, without implementing, one large contract for reading and setting object, document,
 * user, workflow-node, note and task values and for running operations on them. Most values sit in
 * settable properties, and many methods take few or no arguments, so the instance's properties act
 * as shared state that later calls can draw on. Several methods also depend on an earlier call on
 * the same instance, such as a first/next pair or a build-then-show sequence. Results come back
 * almost entirely as int or string codes whose meaning the implementation fixes, and every
 * implementer must also supply Dispose.
 */
using System;

namespace ZENDEVEX.COM.ELO
{
    /// <summary>
    /// Inheriting IDisposable means every implementation must provide Dispose, and callers that
    /// obtain one should dispose it, for example in a using block, once they have finished with the
    /// instance.
    /// </summary>
    public interface Professional : IDisposable
    {
        #region Properties

        /// <summary>
        /// These properties hold the instance's current values between calls; argument-free methods
        /// further down, such as UpdateObject or WriteUser, have no other visible input to work
        /// from.
        /// </summary>
        int ActionKey { get; set; }
        string ActivePostFile { get; set; }
        /// <summary>
        /// ActiveUserId has no setter, unlike UserId below, so it cannot be changed through this
        /// interface and only reports a value.
        /// </summary>
        int ActiveUserId { get; }
        string Activity { get; set; }
        int ArchiveDepth { get; }
        int AttId { get; set; }
        /// <summary>
        /// AutoDlgResult is read-only; it sits beside the CreateAutoDlg, AddAutoDlgControl,
        /// ShowAutoDlg and GetAutoDlgValue methods, which are the only members here that mention an
        /// auto dialog.
        /// </summary>
        string AutoDlgResult { get; }
        string BackupPath { get; set; }
        string CheckInOutFileName { get; set; }
        int CheckInOutObjID { get; }
        int ColorInfo { get; set; }
        string ColorName { get; set; }
        int ColorNo { get; set; }
        string DelOutlookName { get; }
        int DocId { get; set; }
        int DocKey { get; set; }
        int DocKind { get; set; }
        int DocPath { get; set; }
        /// <summary>
        /// DocTPath is reachable both through this property and through the GetDocTPath and
        /// SetDocTPath methods; the interface does not say whether the two routes share one stored
        /// value.
        /// </summary>
        int DocTPath { get; set; }
        int EditDlgActive { get; }
        /// <summary>
        /// Dates throughout the properties, such as GovDueDate, ObjXDate and WvDate, are carried as
        /// strings. DateToInt and IntToDate convert between that form and an int, but the interface
        /// fixes neither format.
        /// </summary>
        string GovDueDate { get; set; }
        int GovObjId { get; set; }
        int GovOwner { get; set; }
        string GovReqDate { get; set; }
        int GovReqId { get; set; }
        int GovReqPrio { get; set; }
        int GovReqStatus { get; set; }
        string GovRetDate { get; set; }
        int GovSender { get; set; }
        int IsWFLine { get; }
        string LookupDelimiter { get; set; }
        int MaskFlags { get; set; }
        int MaskKey { get; set; }
        int MinDocLevel { get; set; }
        /// <summary>
        /// The node's identity members, NodeID, NodeFlowID and NodeObjectID, have no setter; a
        /// caller that wants other node values passes flow, node and object ids to ReadWFNode or
        /// ConfirmWorkflowEx instead of assigning them here.
        /// </summary>
        int NodeAction { get; }
        string NodeActivateDate { get; }
        string NodeActivateScript { get; set; }
        int NodeAlertWait { get; set; }
        int NodeAllowActivate { get; set; }
        int NodeAvailable { get; }
        string NodeComment { get; set; }
        int NodeDepartment { get; }
        int NodeFlowID { get; }
        string NodeFlowName { get; }
        int NodeID { get; }
        string NodeName { get; set; }
        int NodeObjectID { get; }
        string NodeTerminateDate { get; }
        string NodeTerminateScript { get; set; }
        int NodeType { get; set; }
        int NodeUser { get; set; }
        string NodeYesNoCondition { get; set; }
        int NoteOwner { get; set; }
        string NoteText { get; set; }
        int NoteType { get; set; }
        string ObjAcl { get; set; }
        string ObjBarcodeInfo { get; set; }
        int ObjFlags { get; set; }
        string ObjGuid { get; }
        string ObjGuiid { get; }
        string ObjIDate { get; set; }
        string ObjIndex { get; set; }
        int ObjInfo { get; set; }
        int ObjKey { get; set; }
        /// <summary>
        /// ObjLock has only a getter. The separate SetObjLock method is the way to change it
        /// through this interface.
        /// </summary>
        int ObjLock { get; }
        int ObjMainParent { get; set; }
        int ObjMaskNo { get; set; }
        string ObjMemo { get; set; }
        string ObjMemoInfo { get; set; }
        string ObjMIndex { get; set; }
        string ObjMName { get; set; }
        int ObjOwner { get; set; }
        string ObjSDate { get; set; }
        string ObjShort { get; set; }
        string ObjSIDate { get; set; }
        string ObjSReg { get; set; }
        int ObjStatus { get; set; }
        string ObjSVDate { get; set; }
        int ObjType { get; set; }
        int ObjTypeEx { get; set; }
        string ObjVDate { get; set; }
        string ObjXDate { get; set; }
        int OfficeMaskNo { get; set; }
        int OfficeWnd { get; set; }
        int OkEnabled { get; }
        string OutlookName { get; }
        int PopupObjID { get; set; }
        int ScriptActionKey { get; set; }
        int SigId { get; set; }
        string TextParam { get; set; }
        int UserFlags { get; set; }
        int UserGroup { get; set; }
        string UserGroups { get; set; }
        int UserId { get; set; }
        string UserKeys { get; set; }
        string UserName { get; set; }
        int UserParent { get; set; }
        string UserPwd { get; set; }
        string UserTerminate { get; set; }
        string ViewFileName { get; set; }
        /// <summary>
        /// The WF workflow properties in this block are all get-only except WFMode, so a caller can
        /// read them but not write them back through the properties.
        /// </summary>
        string WFComment { get; }
        string WFFlowName { get; }
        int WFMode { get; set; }
        string WFName { get; }
        string WFOwner { get; }
        int WindowState { get; }
        int WvActionCode { get; set; }
        string WvCreateDate { get; set; }
        string WvDate { get; set; }
        string WvDesc { get; set; }
        string WvDueDate { get; set; }
        int WvIdent { get; set; }
        int WVNew { get; }
        int WvParent { get; set; }
        int WvParentType { get; set; }
        int WvParentTypeEx { get; set; }
        int WvPrio { get; set; }
        string WvShort { get; set; }
        int WvUserFrom { get; set; }
        int WvUserOwner { get; set; }

        #endregion

        #region Methods

        /// <summary>
        /// The methods mostly return int. Because the interface attaches no meaning to those
        /// values, callers must learn each method's success and failure codes from the
        /// implementation rather than from this declaration.
        /// </summary>
        int ActivateFlow(int FlowID, int ObjectId, int FlowUser, string FlowName);
        /// <summary>
        /// AddAutoDlgControl takes no dialog handle, so it can only add to a dialog the instance is
        /// already building; CreateAutoDlg therefore has to come first, ShowAutoDlg after the
        /// controls, and GetAutoDlgValue reads results back by index.
        /// </summary>
        int AddAutoDlgControl(int iType, int iRasterIncrement, string sCaption, string sDefault);
        int AddLink(int SrcObjId, int DestObjId);
        int AddNote(int ObjId, int NoteType, string NoteText);
        int AddNoteEx(int ObjId, int NoteType, string NoteText, int Page, int x, int y);
        int AddPostboxFile(string SourceFile);
        int AddSignature(int lObjId, string SigName);
        string AddSw(string sGroup, string sParent, string sValue);
        int AddThesaurus(int ListId, int Group, int Prio, string Value);
        /// <summary>
        /// AddToParamList takes only the text to add and returns no handle, so the list lives
        /// inside the instance. ResetParamList empties it, GetParamCount sizes it, and
        /// GetFromParamList reads one entry by line.
        /// </summary>
        int AddToParamList(string sTmp);
        int AddVirtualEntry(string sShortDesc, string sFileInfo, int iObjType, int iColor, int iFlags);
        int AnalyzeFile(string SourceFile, string OcrDescriptor, int MaskNo);
        string ArchivSelectDlg(string asObjIDs, string asCaption, int iOption);
        int ArcListLineId(int LineNo);
        int ArcListLineSelected(int LineNo);
        int AssignWorkflowUser(int iLine, int iUserID, int iFlags);
        int Backup(int Start, int Ende, int Mode);
        void BringToFront();
        int ChangeKey(int KeyNo, int Mode);
        string ChangeObjAcl(int iObjId, string asAcl, int iOption);
        int CheckFile(int CheckMode, string FileName);
        int CheckFileHash(string HeaderMessage, string FileName, int ModeMask);
        int CheckIn(string sFileName);
        int CheckInEx(string sFileName, string sComment, string sVersion);
        int CheckObjAcl(int ObjId);
        string CheckOut(int lObjectId, int iMode);
        int CheckPage(int iMode, int Dirt);
        int CheckSerNo(string sSerNo);
        int CheckUpdate(int iDoCheck);
        int ClickOn(string ComponentName);
        int CloseActivateDocDlg(int Mode);
        string CollectChildList(int ObjId);
        string CollectLinks(int iObjId, int iMode);
        int CollectPropertyFile(string FileName, string SqlRequest, string Delimiter, int Mode);
        int CollectWv(int UserNo, string StartDate, string EndDate, int Prio);
        int ConfirmWorkflow(int iLine, string sCaption, string sComment, int iActivateAll, int iFlags);
        int ConfirmWorkflowEx(int FlowID, int NodeID, int EloObjId, int Owner, string sCaption, string sComment, int iActivateAll, int iFlags);
        int CreateAutoDlg(string sCaption);
        int CreateCounter(string CounterName, int InitialValue);
        int CreatePreSharedKey(string sDir, string sUser, string sPwd, string sComputer);
        string CreateStructure(string Path, int StartID);
        int CreateViewer(string sExportPath, string ArcName, string sDestPath);
        /// <summary>
        /// DateToInt and IntToDate are the inverse pair for the string date values above. A round
        /// trip keeps a date intact only if the implementation's string format matches what the
        /// caller supplies.
        /// </summary>
        int DateToInt(string sDate);
        void DebugOut(string sText);
        int DeleteFlow(int iFlowId, int iObjId);
        int DeleteMask(int iMaskNo);
        int DeleteObj(int iObjId);
        int DeleteProjectOptions(string ProjectName);
        int DeleteSwl(string sGroup, string sParent);
        int DeleteWv(int lWvId, int iUserOwner);
        int DeleteWvLine(int iLineNo);
        /// <summary>
        /// DoCheckInOut, DoCheckInOut2 and DoCheckInOut3 each add parameters to the one before,
        /// such as sFilterExt, iFlags and sInfo. Because every variant is declared here, each
        /// implementer must provide all three, not just the newest.
        /// </summary>
        int DoCheckInOut(int hwndParent, string sDlgTitel, string sShort, string sDesc, string sXDate, string sFileName, int nCtrl, int nMinimize);
        int DoCheckInOut2(int hwndParent, string sDlgTitle, string sShort, string sDesc, string sXDate, string sFilterExt, string sFileName, int nMinimize);
        int DoCheckInOut3(int hwndParent, string sDlgTitle, string sShort, string sDesc, string sXDate, string sFilterExt, string sFileName, int nMinimize, int iFlags, string sInfo);
        int DoEditObject();
        int DoEditObjectEx(int Mode, int Handle, int Minimize);
        int DoExecute(string ExeName);
        int DoExecuteEx(string ExeName, string Params, string Directory, string Operation, int Mode);
        /// <summary>
        /// DoExpand takes a raw IntPtr rather than a typed object, so the signature gives no
        /// indication of what the pointer must reference; both sides must agree on that outside the
        /// type system.
        /// </summary>
        void DoExpand(IntPtr pActItem, string sPath);
        int DoFullTextSearch(string sSearchString, int iSearchOption);
        int DoInvisibleSearch();
        int DoNextNodesAgain();
        int DoRegel(int iIndex);
        int DoSearch();
        int DoSearchEx(string sSelText, int Mode);
        int DoSearchSel(string sSelText);
        int DoSelArcTree(int hwndParent, string sDlgTitle, int nCtrl, int nMinimize);
        int DoSelArcTree3(int hwndParent, string sDlgTitle, int nCtrl, int nMinimize, int ObjId, int nRoot);
        int DoSelArcTreeEx(int hwndParent, string sDlgTitle, int nCtrl, int nMinimize, int ObjId);
        string EditActivity(string ActInfo);
        int EditBuzzList(string FileName);
        int EditWv(int lWvId, int lParentId);
        int EloWindow(string Action);
        int Export(string sDestPath, int iExportType, int iParentId, int iOptions, string sDocTypes, string sStartDate, string sEndDate, string sObjList);
        /// <summary>
        /// FindNextWv takes no argument, so it cannot be told where to continue. The position has
        /// to be held in the instance from a preceding FindFirstWv call on the same object.
        /// </summary>
        int FindFirstWv(int iWvId);
        int FindFlowTemplate(string FlowName);
        int FindNextWv();
        int FindUser(string UserName);
        int FindUserEx(string UserName, int Mode);
        int FreezeDoc(int iObjId);
        string FromClipboard();
        string FzConvert(string Text);
        int FzOptions(string Opt);
        /// <summary>
        /// C# cannot declare a named property with an index parameter, so indexed values like
        /// OpenSave and PrintDocListTabs appear as get_ and set_ method pairs taking an Index; the
        /// matching setters are set_OpenSave and set_PrintDocListTabs further down.
        /// </summary>
        string get_OpenSave(int Index);
        int get_PrintDocListTabs(int Index);
        int GetActivePageNumber();
        string GetArchiveName(int ArchiveNo);
        string GetArcName();
        string GetAutoDlgValue(int iIndex);
        string GetAZSegment(int iIndex);
        string GetBarcode(int Index);
        string GetBuzzListResult();
        int GetChildNode();
        string GetCookie(string Ident);
        /// <summary>
        /// GetCounter takes the counter's name and an Increment in one call, so reading and
        /// advancing a counter happen together. CreateCounter sets the starting value for a new
        /// name.
        /// </summary>
        int GetCounter(string CounterName, int Increment);
        string GetCounterList();
        string GetDocExt(int ObjDocId, int Status);
        int GetDocExtMask(string sFileName);
        int GetDocFromObj(int ObjId, int Flags);
        string GetDocRefComment(int ObjectId, int DocumentId);
        int GetDocTPath();
        string GetDocumentExt(int DocId);
        int GetDocumentOrientation(string SourceFile, int iPage);
        string GetDocumentPath(int DocId, int Status);
        string GetDocumentPathName(int DocId);
        string GetDocumentPathVersion(int DocId, int Status, int Version);
        int GetDocumentSize(int DocId);
        string GetELOText(int iTextNo);
        int GetEntryId(int LineNo);
        string GetEntryName(int ObjId);
        string GetFromParamList(int Line);
        string GetGuidFromObj(int ObjId);
        int GetHistDoc(int HistCount);
        int GetHistObj(int HistCount);
        int GetImageColorDepth();
        int GetImageHeight();
        int GetImageWidth();
        int GetImageXResolution();
        int GetImageYResolution();
        string GetIndexGroups(string GroupCol, string SelCol, string SelVal);
        int GetLastDocId();
        int GetLastVersion(int DocId, int Status);
        int GetLastVersionTimestamp(int DocId, int Status);
        string GetListEntry(int Index);
        int GetMaskLineKey(int iKeyNo);
        string GetMD5Hash(string sFileName);
        int GetNodeList(int Mode);
        /// <summary>
        /// Each attribute number reaches seven separate facets: value, key, name, type, flags,
        /// minimum and maximum. Each facet has its own getter here and a matching setter in the
        /// SetObjAttrib group, so changing several facets takes several calls.
        /// </summary>
        string GetObjAttrib(int AttribNo);
        int GetObjAttribFlags(int AttribNo);
        string GetObjAttribKey(int AttribNo);
        int GetObjAttribMax(int AttribNo);
        int GetObjAttribMin(int AttribNo);
        string GetObjAttribName(int AttribNo);
        int GetObjAttribType(int AttribNo);
        int GetObjFromDoc(int DocId);
        int GetObjFromDocEx(int DocId, int Flags);
        int GetObjFromGuid(string Guid);
        string GetObjRef(int iObjId, int iRefNo);
        int GetPageCount();
        int GetParamCount();
        int GetPopupObjId();
        string GetPostDir();
        int GetPostViewHeight();
        int GetPostViewLeft();
        int GetPostViewTop();
        int GetPostViewWidth();
        string GetRegInfo(int Mode);
        string GetReportParam(int Index);
        string GetScriptButton(int iTabSheet, int iButton);
        string GetScriptEvent(string sEvent, int iMode);
        string GetSearchHeaderSelection();
        string GetTreePath(int Mode, string Delimiter, int maxLen);
        int GotoId(int ObjectId);
        int GovAddInfo(int Type);
        int GovDeleteRequest(int Type, int ReqId);
        int GovGetRequestId(int ObjId, int State);
        int GovMoveRequest(int ReqId, int NewUser);
        /// <summary>
        /// GovRequestNext takes no arguments, so it can only step through results left in the
        /// instance by a preceding GovRequestList call.
        /// </summary>
        int GovRequestList(int Type, int lObjId);
        int GovRequestNext();
        void HideEditDlg();
        int Import(string sSourcePath, int iParentId, int iSelId);
        int ImportScript(string SourceFile, int ForceOverwrite);
        int InsertDocAttachment(int ParentDocument, string DocumentFile);
        int InsertDocAttachmentEx(int ParentDocument, string DocumentFile, string Comment, string Version);
        int InsertProjectOptions(string Project, int Major, int Minor, string Value);
        int InsertRef(int ObjId, int OldParent, int NewParent, int CheckTypes);
        int InsertVTRep(int ObjId, int Flag, string FileName);
        string IntToDate(int iDate);
        /// <summary>
        /// IsPrivate is the only member of the interface returning bool; every other yes/no style
        /// result, such as OkEnabled or ArcListLineSelected, is reported as int.
        /// </summary>
        bool IsPrivate(int iUserGroupNo);
        int LoadPostImg(string sFileName, int iFlags);
        string LoadUserName(int UserId);
        int LockObject(int ObjectId, int ActionCode);
        int locTreeWalk(int StartObj, int MaxDepth);
        int Login(string UserName, string Password, string ArchiveName);
        int LookupDocType(string FileName, int DefaultType);
        int LookupHistMD5(string MD5);
        int LookupHistMD5Ext(string MD5, int Mode);
        int LookupIndex(string Destination);
        int LookupKeyName(string KeyName);
        int LookupMaskName(string MaskName);
        int LookupUserName(string UserName);
        int MergeImages(string sFileSrc, string sFileTgt, int iPageSrc, int iPageTgt, int lTransp, int x, int y);
        int MergeImagesEx(string sFileSrc, string sFileTgt, int iPageSrc, int iPageTgt, int lTransp, int x, int y, int iFlags);
        int MergePostPages();
        int MovePostboxFile(string sDataFile, int iUser, int Mode);
        int MovePostboxFile2(string sDataFile, int iUser, int Mode, string sReportLabel);
        int MoveToArchive(string Destination);
        int MoveToArchiveEx(string Destination, string Version, string Comment);
        string NextActivity(string SqlSelect);
        int Notify(int lParentId, int lObjId, string sVersion, string sComment);
        /// <summary>
        /// The OCR members pair setup with teardown and accumulation with clearing: OCRInit with
        /// OCRExit, and OcrAddRect with OcrClearRect. The rectangles are added one call at a time
        /// without any handle, so they collect in the instance until cleared.
        /// </summary>
        int OcrAddRect(string sRect);
        int OcrAnalyze(string sTiffFile, int iPage);
        int OcrAnalyzeEx(string sTiffFile, int iPage, int iMode);
        int OcrClearRect();
        int OCRExit();
        string OcrGetPattern(int PatNo);
        string OcrGetText(int TextNo);
        int OCRInit();
        int OcrPattern(int iPrepareMode, string Pattern, string Text);
        /// <summary>
        /// OlePublishNode, like DoExpand and SetReportParams, exchanges an untyped IntPtr, so
        /// nothing in the signature checks what it points to or how long that memory must stay
        /// valid.
        /// </summary>
        void OlePublishNode(IntPtr fn, int iAction);
        int OpenChildNodes();
        int OpenSaveDialog(int iType);
        int OrientFile(string SourceFile);
        int PostBoxLineSelected(int LineNo);
        /// <summary>
        /// PrepareObject, PrepareObjectEx and SubPrepareObject take an id, a type and a mask
        /// number, while UpdateObject takes nothing. Any object data it stores can therefore only
        /// come from state already set on the instance, such as the Obj properties.
        /// </summary>
        int PrepareObject(int ObjectId, int ObjType, int MaskNo);
        int PrepareObjectEx(int ObjectId, int ObjType, int MaskNo);
        int PrepareReplSet(int ObjectId);
        int PrepCDR(string sDestPath);
        int PrintDocList(string sDokTitel, string sObjIdList, string sObjList, int iTyp);
        int PrintDocument(int bMitDialog, string sDeviceName, string sPort, int iFromPage, int iToPage, int iCopies);
        int PromoteAcl(int iObjId, int iShowResult, int iExact, int UpdateVal, string mAcl, string mAdd, string mDel);
        string QueryOption(int OptionNo);
        int QueryReplSet(int ReplNo);
        string ReadActivity(string ActGuid);
        int ReadBarcodes(string SourceFile, string BarcodeDescriptor, int MaskNo, int ReadMultiple);
        int ReadColorInfo(int iMarkerNo);
        string ReadKey(int KeyNo);
        int ReadLocalSyncDate(int DocId);
        /// <summary>
        /// ReadObjMask takes a mask number, but WriteObjMask takes none. The write therefore acts
        /// on whatever the instance already holds, which ties it to an earlier read or to values
        /// set through the Mask properties.
        /// </summary>
        int ReadObjMask(int MaskNo);
        int ReadRemoteSyncDate(int DocId);
        string ReadSwl(string sGroup, string sParent, string sDelim);
        /// <summary>
        /// ReadUser takes a user number, while WriteUser takes nothing. Writing therefore depends
        /// on the User properties, such as UserName and UserGroup, already holding the intended
        /// values.
        /// </summary>
        int ReadUser(int iUserNo);
        string ReadUserProperty(int iPropNo);
        int ReadWFNode(int iFlowId, int iNodeID, int iEloObjID, int iFlags);
        /// <summary>
        /// Unlike the user and mask pairs, both ReadWv and WriteWv take an explicit id, while
        /// EditWv and DeleteWv also take a parent or owner.
        /// </summary>
        int ReadWv(int iWvId);
        int ReloadWv();
        string RemoveDocs(int lPath, string sAge, int lMode);
        int RemoveRef(int iObjId, int iRefNo);
        int ResetParamList();
        int RotateFile(string FileName, int Degrees);
        int RotateFileExt(string FileName, int Degrees, int iQuality);
        int RunEloScript(string ScriptName);
        int SaveDocumentPage(string sFileName, int iPage, int iQuality);
        int SaveDocumentZoomed(string sFileName, int iZoom, int iQuality);
        int SaveObject(int iMode);
        int SearchListLineId(int LineNo);
        int SearchListLineSelected(int LineNo);
        int SelectAllPostBoxLines();
        int SelectArcListLine(int LineNo);
        int SelectCurrentNode();
        string SelectDirectory(string Title, string Dir);
        int SelectDocumentMask();
        int SelectLine(int LineNo);
        int SelectNode(int NodeNo);
        int SelectPostBoxLine(int LineNo);
        int SelectPostBoxLineEx(int LineNo, int iMode);
        int SelectRootNode();
        int SelectSearchListLine(int LineNo);
        int SelectTreePath(string Path);
        int SelectUser(int SuppressOwn);
        string SelectUserEx(int Flags);
        int SelectView(int ViewId);
        int SelectWorkArea(int WorkArea);
        string SelList(string ListFile);
        string SeparateTiffFile(string sFileName, int iScanProfil, int iTrennseitenoption, int iLeerseiten);
        /// <summary>
        /// set_OpenSave and set_PrintDocListTabs are the write halves of the indexed get_ methods
        /// above; both take the Index first and the new value second.
        /// </summary>
        void set_OpenSave(int Index, string Value);
        void set_PrintDocListTabs(int Index, int Value);
        int SetAZSegment(int iIndex, string sValue);
        int SetCookie(string Ident, string Value);
        void SetDocTPath(int Path);
        /// <summary>
        /// SetELOText takes the substitute text before the text number, the reverse of GetELOText,
        /// which takes only the number; callers porting code between the two must mind that
        /// argument order.
        /// </summary>
        void SetELOText(string sSubstitute, int iTextNo);
        int SetMaskLineKey(int iKeyNo, int iKey);
        int SetNewDocNo(int lObjectId, int lDocRef);
        int SetObjAttrib(int AttribNo, string AttribText);
        int SetObjAttribFlags(int AttribNo, int Flags);
        int SetObjAttribKey(int AttribNo, string AttribText);
        int SetObjAttribMax(int AttribNo, int AttribMax);
        int SetObjAttribMin(int AttribNo, int AttribMin);
        int SetObjAttribName(int AttribNo, string AttribText);
        int SetObjAttribType(int AttribNo, int AttribType);
        void SetObjLock(int OLock);
        string SetOption(int iOptionNo, string sValue);
        int SetReplSet(int ReplNo, int State);
        int SetReportParam(int Index, string par);
        /// <summary>
        /// SetReportParams receives all report parameters as one raw IntPtr, whereas SetReportParam
        /// sets a single indexed string. The interface does not say how the pointer's contents map
        /// to those indexes.
        /// </summary>
        void SetReportParams(IntPtr par);
        int SetScriptButton(int iTabSheet, int iButton, string sScriptName, int iVisible);
        int SetScriptEvent(string sEvent, string sScript, int iMode);
        int SetScriptLock(int Lock);
        int SetScriptMenu(int iTabSheet, string sScriptName);
        int ShowActivities(int Mode, string SqlSelect);
        int ShowAutoDlg();
        int ShowBCRForm();
        int ShowBCRMessage(string sMsg, int iFlag);
        void ShowBuzzList(string FileName);
        int ShowDocInverted();
        int Sleep(int Flags, int Delay);
        string SplitFileName(string FilePath, int Mode);
        int StartFlow(int Mode, int lEloObjID);
        int StartFlowEx(int Mode, int lEloObjID, string FlowName, string TemplateName);
        int StartScan(int ActionCode, int PageSize);
        int Status(string Text);
        int StoreDirect();
        int StoreKeyword();
        int StoreMulti();
        string SubGetDocumentPath(int DocId, int Status, int Version);
        int SubPrepareObject(int ObjectId, int ObjType, int MaskNo);
        int ToClipboard(string ClipText);
        int TranslateForm();
        int TreeWalk(int Mode, int StartObj, int MaxDepth, string ScriptName);
        void UnHideEditDlg();
        int UnSelectAllPostBoxLines();
        int UnSelectArcListLine(int LineNo);
        int UnSelectLine(int LineNo);
        int UnSelectPostBoxLine(int LineNo);
        int UnSelectSearchListLine(int LineNo);
        /// <summary>
        /// UpdateDocumentEx repeats UpdateDocument's id, status and file path and adds an old
        /// version number and a comment. Implementers must supply both forms, as with the other Ex
        /// variants in this interface.
        /// </summary>
        int UpdateDocument(int DocId, int Status, string DocFilePath);
        int UpdateDocumentEx(int DocId, int Status, string DocFilePath, string sOldVerNo, string sComment);
        int UpdateObject();
        int UpdatePostbox();
        int UpdatePostboxEx(int iMode, int iLine);
        int UpdateReplSet(int Flags);
        int UpdateSw(string sGroup, string sParent, string sValue);
        int Version();
        int WriteActivity(string ActInfo);
        int WriteColorInfo(int iMarkerNo);
        int WriteKey(int KeyNo, string KeyName);
        int WriteObjMask();
        /// <summary>
        /// WriteSyncDates writes both the local and remote sync values for one document in a single
        /// call, while ReadLocalSyncDate and ReadRemoteSyncDate read them separately. Each value is
        /// an int, not one of the string dates used elsewhere.
        /// </summary>
        int WriteSyncDates(int DocId, int iLoc, int iRem);
        int WriteUser();
        int WriteUserProperty(int iPropNo, string sPropVal);
        int WriteWv(int iWvId);
        /// <summary>
        /// WvListInvalidate takes no arguments and returns an int, so it can only act on a list the
        /// instance itself keeps; ReloadWv is the other argument-free member in the Wv group.
        /// </summary>
        int WvListInvalidate();

        #endregion
    }
}
