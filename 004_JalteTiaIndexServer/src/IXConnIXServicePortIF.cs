using System;

namespace JalteTia.IndexServer
{
	[System.CodeDom.Compiler.GeneratedCode("JalteTia", "1.0.0.0")]
	public class IXConnIXServicePortIF
	{
protected IXConnLogin ixsl;

public IXConnIXServicePortIF(IXConnLogin ixsl)
{
	this.ixsl = ixsl;
}

public virtual void alive() {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.alive(ixsl.ci);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual WFEditNode beginEditWorkFlowNode(int nFlowId, int nNodeId, LockZ lockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.beginEditWorkFlowNode(ixsl.ci, nFlowId, nNodeId, lockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual EditInfo changeSordMask(Sord sord, string maskId, EditInfoZ editInfoZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.changeSordMask(ixsl.ci, sord, maskId, editInfoZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void checkinColors(ColorData[] colors, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.checkinColors(ixsl.ci, colors, unlockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void checkinConfigFiles(ConfigFile[] configFiles, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.checkinConfigFiles(ixsl.ci, configFiles, unlockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual ConfigFile[] checkinConfigFilesBegin(string[] names) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkinConfigFilesBegin(ixsl.ci, names);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual ConfigFile[] checkinConfigFilesEnd(ConfigFile[] configFiles, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkinConfigFilesEnd(ixsl.ci, configFiles, unlockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void checkinCounters(CounterInfo[] counterInfos, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.checkinCounters(ixsl.ci, counterInfos, unlockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual Document checkinDocBegin(Document document) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkinDocBegin(ixsl.ci, document);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual Document checkinDocDupl(Sord sord, SordZ sordZ, Document document, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkinDocDupl(ixsl.ci, sord, sordZ, document, unlockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual Document checkinDocEnd(Sord sord, SordZ sordZ, Document document, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkinDocEnd(ixsl.ci, sord, sordZ, document, unlockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual int checkinDocMask(DocMask docMask, DocMaskZ docMaskZ, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkinDocMask(ixsl.ci, docMask, docMaskZ, unlockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual Document[] checkinDocsBegin(Document[] documents) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkinDocsBegin(ixsl.ci, documents);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual Document[] checkinDocsEnd(Sord[] sords, SordZ[] sordZs, Document[] documents, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkinDocsEnd(ixsl.ci, sords, sordZs, documents, unlockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual int[] checkinKeys(KeyInfo[] keyInfos, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkinKeys(ixsl.ci, keyInfos, unlockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void checkinKeywords(Keyword[] kws, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.checkinKeywords(ixsl.ci, kws, unlockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual int[] checkinNotes(string objId, Note[] notes, NoteZ noteZ, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkinNotes(ixsl.ci, objId, notes, noteZ, unlockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual int[] checkinReminder(Reminder remi, string[] receiverIds, bool expandGroups, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkinReminder(ixsl.ci, remi, receiverIds, expandGroups, unlockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void checkinReplNames(ReplSetName[] replNames, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.checkinReplNames(ixsl.ci, replNames, unlockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void checkinReportOptions(ReportOptions options, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.checkinReportOptions(ixsl.ci, options, unlockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual int checkinSord(Sord sord, SordZ sordZ, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkinSord(ixsl.ci, sord, sordZ, unlockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual int[] checkinSordPath(string parentId, Sord[] sords, SordZ sordZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkinSordPath(ixsl.ci, parentId, sords, sordZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void checkinSordTypes(SordType[] sordTypes, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.checkinSordTypes(ixsl.ci, sordTypes, unlockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual StoreInfo[] checkinStorage(StoreInfo[] storeInfos, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkinStorage(ixsl.ci, storeInfos, unlockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void checkinSubs(SubsInfo[] deps, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.checkinSubs(ixsl.ci, deps, unlockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void checkinUserProfile(UserProfile userProfile, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.checkinUserProfile(ixsl.ci, userProfile, unlockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual int[] checkinUsers(UserInfo[] userInfos, CheckinUsersZ checkinUsersZ, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkinUsers(ixsl.ci, userInfos, checkinUsersZ, unlockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual int checkinWorkFlow(WFDiagram wf, WFDiagramZ workFlowDiagramZ, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkinWorkFlow(ixsl.ci, wf, workFlowDiagramZ, unlockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual ColorData[] checkoutColors(LockZ lockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkoutColors(ixsl.ci, lockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual ConfigFile[] checkoutConfigFiles(string[] names, ConfigFileZ configFileZ, LockZ lockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkoutConfigFiles(ixsl.ci, names, configFileZ, lockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual CounterInfo[] checkoutCounters(string[] counterNames, bool incrementCounters, LockZ lockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkoutCounters(ixsl.ci, counterNames, incrementCounters, lockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual EditInfo checkoutDoc(string objId, string docId, EditInfoZ editInfoZ, LockZ lockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkoutDoc(ixsl.ci, objId, docId, editInfoZ, lockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual DocMask checkoutDocMask(string maskId, DocMaskZ docMaskZ, LockZ lockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkoutDocMask(ixsl.ci, maskId, docMaskZ, lockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual KeyInfo[] checkoutKeys(string[] ids, LockZ lockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkoutKeys(ixsl.ci, ids, lockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual Keyword[] checkoutKeywords(string[] kwids, KeywordZ keywordZ, int max, LockZ lockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkoutKeywords(ixsl.ci, kwids, keywordZ, max, lockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual Note[] checkoutNotes(string objId, string[] noteIds, NoteZ noteZ, LockZ lockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkoutNotes(ixsl.ci, objId, noteIds, noteZ, lockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual Reminder[] checkoutReminders(int[] reminderIds, LockZ lockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkoutReminders(ixsl.ci, reminderIds, lockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual ReplSetName[] checkoutReplNames(LockZ lockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkoutReplNames(ixsl.ci, lockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual ReportOptions checkoutReportOptions(LockZ lockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkoutReportOptions(ixsl.ci, lockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual EditInfo checkoutSord(string objId, EditInfoZ editInfoZ, LockZ lockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkoutSord(ixsl.ci, objId, editInfoZ, lockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual SordHist[] checkoutSordHistory(string objId) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkoutSordHistory(ixsl.ci, objId);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual SordType[] checkoutSordTypes(int[] sordTypeIds, SordTypeZ sordTypeZ, LockZ lockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkoutSordTypes(ixsl.ci, sordTypeIds, sordTypeZ, lockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual StoreInfo[] checkoutStorage(string[] ids, LockZ lockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkoutStorage(ixsl.ci, ids, lockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual SubsInfo[] checkoutSubs(string userId, LockZ lockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkoutSubs(ixsl.ci, userId, lockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual UserProfile checkoutUserProfile(UserProfile userProfile, LockZ lockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkoutUserProfile(ixsl.ci, userProfile, lockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual UserInfo[] checkoutUsers(string[] ids, CheckoutUsersZ checkoutUsersZ, LockZ lockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkoutUsers(ixsl.ci, ids, checkoutUsersZ, lockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual WFDiagram checkoutWorkFlow(string flowId, WFTypeZ typeZ, WFDiagramZ workFlowDiagramZ, LockZ lockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkoutWorkFlow(ixsl.ci, flowId, typeZ, workFlowDiagramZ, lockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual bool cleanupStart(DeleteOptions deleteOptions) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.cleanupStart(ixsl.ci, deleteOptions);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual JobState cleanupState() {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.cleanupState(ixsl.ci);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual bool cleanupStop() {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.cleanupStop(ixsl.ci);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual JobState[] collectJobStates(bool activeJobs, bool finishedJobs, bool fullInfo) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.collectJobStates(ixsl.ci, activeJobs, finishedJobs, fullInfo);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual WFCollectNode[] collectWorkFlowNodes(string flowName, WFTypeZ wfTypeZ, string nodeName, int nodeType, string objId, string enterDateIso, string exitDateIso, string[] userIds, bool onlyActive, bool onlyStartNodes) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.collectWorkFlowNodes(ixsl.ci, flowName, wfTypeZ, nodeName, nodeType, objId, enterDateIso, exitDateIso, userIds, onlyActive, onlyStartNodes);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual IdName[] collectWorkFlows(WFTypeZ typeZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.collectWorkFlows(ixsl.ci, typeZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual FindResult findFirstWorkflows(FindWorkflowInfo findInfo, int max, WFDiagramZ wfDiagramZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.findFirstWorkflows(ixsl.ci, findInfo, max, wfDiagramZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual FindResult findNextWorkflows(string searchId, int index, int maxResults) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.findNextWorkflows(ixsl.ci, searchId, index, maxResults);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}


public virtual string cookKeyword(string kwid) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.cookKeyword(ixsl.ci, kwid);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual int copySord(string newParentId, string objId, CopyInfo copyInfo, CopySordZ copySordZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.copySord(ixsl.ci, newParentId, objId, copyInfo, copySordZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual EditInfo createDoc(string parentId, string maskId, string docTemplate, EditInfoZ editInfoZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.createDoc(ixsl.ci, parentId, maskId, docTemplate, editInfoZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual DocMask createDocMask(string maskId) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.createDocMask(ixsl.ci, maskId);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual KeyInfo createKey() {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.createKey(ixsl.ci);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual Note createNote(string objId) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.createNote(ixsl.ci, objId);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual Note createNote2(string objId, int noteType, string templId) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.createNote2(ixsl.ci, objId, noteType, templId);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual Reminder createReminder(string objId) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.createReminder(ixsl.ci, objId);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual EditInfo createSord(string parentId, string maskId, EditInfoZ editInfoZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.createSord(ixsl.ci, parentId, maskId, editInfoZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}


public virtual UserInfo createUser(string rightsAsUserId) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.createUser(ixsl.ci, rightsAsUserId);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual WFNode createWFNode(int nodeId, int nodeTypeC) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.createWFNode(ixsl.ci, nodeId, nodeTypeC);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual WFDiagram createWorkFlow(string wfName, WFTypeZ typeZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.createWorkFlow(ixsl.ci, wfName, typeZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void deleteConfigFiles(string[] names, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.deleteConfigFiles(ixsl.ci, names, unlockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void deleteCounters(string[] counterNames, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.deleteCounters(ixsl.ci, counterNames, unlockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual bool deleteDocMask(string maskId, string assignMaskId, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.deleteDocMask(ixsl.ci, maskId, assignMaskId, unlockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void deleteKeys(string[] ids, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.deleteKeys(ixsl.ci, ids, unlockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void deleteKeywords(string[] kwids, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.deleteKeywords(ixsl.ci, kwids, unlockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void deleteNotes(string[] noteIds, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.deleteNotes(ixsl.ci, noteIds, unlockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void deleteReminders(int[] reminderIds, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.deleteReminders(ixsl.ci, reminderIds, unlockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void deleteReport(string endDateISO) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.deleteReport(ixsl.ci, endDateISO);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual bool deleteSord(string parentId, string objId, LockZ unlockZ, DeleteOptions deleteOptions) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.deleteSord(ixsl.ci, parentId, objId, unlockZ, deleteOptions);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void deleteSordTypes(int[] sordTypeIds, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.deleteSordTypes(ixsl.ci, sordTypeIds, unlockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void deleteSubs(SubsInfo[] deps, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.deleteSubs(ixsl.ci, deps, unlockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void deleteUserProfile(UserProfile userProfile, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.deleteUserProfile(ixsl.ci, userProfile, unlockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void deleteUsers(string[] ids, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.deleteUsers(ixsl.ci, ids, unlockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void deleteWorkFlow(string flowId, WFTypeZ typeZ, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.deleteWorkFlow(ixsl.ci, flowId, typeZ, unlockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void endEditWorkFlowNode(int nFlowId, int nNodeId, bool bTerminate, bool bCancel, string sName, string sComment, int[] arrEnterNodesIds) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.endEditWorkFlowNode(ixsl.ci, nFlowId, nNodeId, bTerminate, bCancel, sName, sComment, arrEnterNodesIds);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}


public virtual void findClose(string searchId) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.findClose(ixsl.ci, searchId);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}



public virtual FindResult findFirstConfigFiles(FindConfigFileInfo findInfo, int max, ConfigFileZ configFileZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.findFirstConfigFiles(ixsl.ci, findInfo, max, configFileZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual FindResult findFirstReportInfos(FindReportInfo opts, int max) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.findFirstReportInfos(ixsl.ci, opts, max);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual FindResult findFirstSords(FindInfo findInfo, int max, SordZ sordZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.findFirstSords(ixsl.ci, findInfo, max, sordZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual FindResult findFirstTasks(FindTasksInfo findInfo, int max) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.findFirstTasks(ixsl.ci, findInfo, max);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual FindResult findNextConfigFiles(string searchId, int idx, int max, ConfigFileZ configFileZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.findNextConfigFiles(ixsl.ci, searchId, idx, max, configFileZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual FindResult findNextReportInfos(string searchId, int idx, int max) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.findNextReportInfos(ixsl.ci, searchId, idx, max);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual FindResult findNextSords(string searchId, int idx, int max, SordZ sordZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.findNextSords(ixsl.ci, searchId, idx, max, sordZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual FindResult findNextTasks(string searchId, int idx, int max) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.findNextTasks(ixsl.ci, searchId, idx, max);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}


public virtual void finishExport(string exportId) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.finishExport(ixsl.ci, exportId);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual IXServicePortC getConstants() {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.getConstants(ixsl.ci);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}


public virtual string getExportZipUrl(string exportId) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.getExportZipUrl(ixsl.ci, exportId);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual string getImportZipUrl(string importId) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.getImportZipUrl(ixsl.ci, importId);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual ServerInfo getServerInfo() {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.getServerInfo(ixsl.ci);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void setServerInfo(ServerInfo serverInfo) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.setServerInfo(ixsl.ci, serverInfo);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual ServerInfoDM getServerInfoDM() {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.getServerInfoDM(ixsl.ci);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void setServerInfoDM(ServerInfoDM serverInfo) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.setServerInfoDM(ixsl.ci, serverInfo);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual SessionOptions getSessionOptions() {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.getSessionOptions(ixsl.ci);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual UserName[] getUserNames(string[] ids, CheckoutUsersZ checkoutUsersZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.getUserNames(ixsl.ci, ids, checkoutUsersZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual int importWorkFlow(string flowName, byte[] fileData) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.importWorkFlow(ixsl.ci, flowName, fileData);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void linkSords(string fromId, string[] toIds, LinkSordZ linkZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.linkSords(ixsl.ci, fromId, toIds, linkZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual int lockArchive(string keyId) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.lockArchive(ixsl.ci, keyId);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual LoginResult login(string userName, string userPwd, string clientComputer, string runAsUser) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.login(ixsl.ci, userName, userPwd, clientComputer, runAsUser);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual LoginResult loginAdmin(string userName, string userPwd, string clientComputer, string reportAsUser) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.loginAdmin(ixsl.ci, userName, userPwd, clientComputer, reportAsUser);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual LoginResult loginObsalinProf(int userId, string certificate, string clientComputer) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.loginObsalinProf(ixsl.ci, userId, certificate, clientComputer);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual LoginResult loginKerberos(byte[] ticket, string clientComputer) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.loginKerberos(ixsl.ci, ticket, clientComputer);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void logout() {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.logout(ixsl.ci);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual IXExceptionData parseException(string exceptionString) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.parseException(ixsl.ci, exceptionString);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}


public virtual JobState processFindResult(string searchId, ProcessInfo procInfo) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.processFindResult(ixsl.ci, searchId, procInfo);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual JobState processTrees(NavigationInfo navigationInfo, ProcessInfo procInfo) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.processTrees(ixsl.ci, navigationInfo, procInfo);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual JobState queryJobState(string jobGuid, bool activeJobs, bool finishedJobs, bool fullInfo) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.queryJobState(ixsl.ci, jobGuid, activeJobs, finishedJobs, fullInfo);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void refSord(string oldParentId, string newParentId, string objId, int manSortIdx) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.refSord(ixsl.ci, oldParentId, newParentId, objId, manSortIdx);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual bool restoreSord(string objId, RestoreOptions restoreOptions) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.restoreSord(ixsl.ci, objId, restoreOptions);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void setSessionOptions(SessionOptions opts) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.setSessionOptions(ixsl.ci, opts);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual int startAdHocWorkFlow(string name, string objId, string[] arrUserIds, string nodeName, bool forValidation, bool serialFlow, string cancelUserId, string cancelMessage, string finishedUserId, string finishedMessage, string finishedScript) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.startAdHocWorkFlow(ixsl.ci, name, objId, arrUserIds, nodeName, forValidation, serialFlow, cancelUserId, cancelMessage, finishedUserId, finishedMessage, finishedScript);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual string startExport(string[] topLevelIDs, long options) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.startExport(ixsl.ci, topLevelIDs, options);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual string startImport(string filingPath, int guidMethod, long options) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.startImport(ixsl.ci, filingPath, guidMethod, options);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual int startWorkFlow(string templFlowId, string flowName, string objId) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.startWorkFlow(ixsl.ci, templFlowId, flowName, objId);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void takeWorkFlowNode(int nFlowId, int nNodeId, string sUserId, int nFlags, LockZ lockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.takeWorkFlowNode(ixsl.ci, nFlowId, nNodeId, sUserId, nFlags, lockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual int terminateWorkFlow(string flowId, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.terminateWorkFlow(ixsl.ci, flowId, unlockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void delegateWorkFlowNode(WFDelegateNodeInfo delegateNodeInfo, LockZ lockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.delegateWorkFlowNode(ixsl.ci, delegateNodeInfo, lockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void deferWorkFlowNode(string flowId, int nodeId, string userDelayDateIso, LockZ lockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.deferWorkFlowNode(ixsl.ci, flowId, nodeId, userDelayDateIso, lockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual string[] testAdapter(string fn, string[] @params) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.testAdapter(ixsl.ci, fn, @params);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void unlinkSords(string fromId, string[] toIds, LinkSordZ linkZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.unlinkSords(ixsl.ci, fromId, toIds, linkZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual CryptInfo[] checkoutCryptInfos(string[] ids, LockZ lockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkoutCryptInfos(ixsl.ci, ids, lockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}


public virtual void checkinCryptInfos(CryptInfo[] cryptInfos, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.checkinCryptInfos(ixsl.ci, cryptInfos, unlockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void provideCryptPassword(string encryptionSet, string pwd) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.provideCryptPassword(ixsl.ci, encryptionSet, pwd);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}


public virtual void invalidateCache(int flags) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.invalidateCache(ixsl.ci, flags);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual FindResult findFirstTranslateTerms(FindTranslateTermInfo findInfo, int max) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.findFirstTranslateTerms(ixsl.ci, findInfo, max);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual FindResult findNextTranslateTerms(string searchId, int idx, int max) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.findNextTranslateTerms(ixsl.ci, searchId, idx, max);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual TranslateTerm[] checkoutTranslateTerms(string[] termIds, LockZ lockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkoutTranslateTerms(ixsl.ci, termIds, lockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual string[] checkinTranslateTerms(TranslateTerm[] tterms, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkinTranslateTerms(ixsl.ci, tterms, unlockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void deleteTranslateTerms(string[] termIds, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.deleteTranslateTerms(ixsl.ci, termIds, unlockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual WFVersion[] getWorkflowTemplateVersions(string flowId, bool onlyDeleted) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.getWorkflowTemplateVersions(ixsl.ci, flowId, onlyDeleted);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual WFDiagram checkoutWorkflowTemplate(string flowId, string versionId, WFDiagramZ wfZ, LockZ lockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkoutWorkflowTemplate(ixsl.ci, flowId, versionId, wfZ, lockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual int[] checkinWorkflowTemplate(WFDiagram wf, WFDiagramZ wfZ, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkinWorkflowTemplate(ixsl.ci, wf, wfZ, unlockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void deleteWorkflowTemplate(string flowId, string versionId, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.deleteWorkflowTemplate(ixsl.ci, flowId, versionId, unlockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual NoteTemplate[] checkoutNoteTemplates(string userId, string[] ids, NoteTemplateZ ntemplZ, LockZ lockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkoutNoteTemplates(ixsl.ci, userId, ids, ntemplZ, lockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual NoteTemplate createNoteTemplate(string userId) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.createNoteTemplate(ixsl.ci, userId);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void deleteNoteTemplates(string userId, string[] ids, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.deleteNoteTemplates(ixsl.ci, userId, ids, unlockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual int[] checkinNoteTemplates(NoteTemplate[] noteTemplates, NoteTemplateZ ntemplZ, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkinNoteTemplates(ixsl.ci, noteTemplates, ntemplZ, unlockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void reload() {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.reload(ixsl.ci);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void deleteKeywordList(string kwid, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.deleteKeywordList(ixsl.ci, kwid, unlockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual KeywordList checkoutKeywordList(string kwid, KeywordZ keywordZ, int max, LockZ lockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkoutKeywordList(ixsl.ci, kwid, keywordZ, max, lockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void checkinKeywordList(KeywordList kwList, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.checkinKeywordList(ixsl.ci, kwList, unlockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual CombineAclResult combineAcl(AclItem[] lhs, AclItem[] rhs, CombineAclOptions options) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.combineAcl(ixsl.ci, lhs, rhs, options);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual EditInfo[] getEditInfoFromESW(FileData[] fileDatas, EditInfoEswOptions eswOptions) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.getEditInfoFromESW(ixsl.ci, fileDatas, eswOptions);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual FileData[] getESWFromEditInfo(EditInfo[] editInfos, EditInfoEswOptions eswOptions) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.getESWFromEditInfo(ixsl.ci, editInfos, eswOptions);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual LoginResult getSessionFromTicket(int options) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.getSessionFromTicket(ixsl.ci, options);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual ExecuteScriptResult executeScript(ExecuteScriptParams @params) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.executeScript(ixsl.ci, @params);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}


public virtual FileData exportWorkflow(WorkflowExportOptions wfExportOptions) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.exportWorkflow(ixsl.ci, wfExportOptions);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual ValuesOfObjKey getDistinctValuesOfObjKey(string okeyName, ValuesOfObjKeyOptions opts) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.getDistinctValuesOfObjKey(ixsl.ci, okeyName, opts);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}


public virtual ArchiveStatistics getArchiveStatistics(long opts) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.getArchiveStatistics(ixsl.ci, opts);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual MapDomain[] collectMapDomains() {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.collectMapDomains(ixsl.ci);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void checkinMapDomain(MapDomain mapDomain, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.checkinMapDomain(ixsl.ci, mapDomain, unlockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual MapDomain checkoutMapDomain(string domainName, LockZ lockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkoutMapDomain(ixsl.ci, domainName, lockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void deleteMapDomain(string domainName, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.deleteMapDomain(ixsl.ci, domainName, unlockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void checkinMap(string domainName, string id, int objId, KeyValue[] data, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.checkinMap(ixsl.ci, domainName, id, objId, data, unlockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual MapData checkoutMap(string domainName, string id, string[] keyNames, LockZ lockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.checkoutMap(ixsl.ci, domainName, id, keyNames, lockZ);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void deleteMap(string domainName, string id, string[] keyNames, LockZ unlockZ) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.deleteMap(ixsl.ci, domainName, id, keyNames, unlockZ);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual ContextTerm[] getContextTerms(FindInfo findInfo, string field, int max) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.getContextTerms(ixsl.ci, findInfo, field, max);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual Any executeRegisteredFunction(string functionName, Any param) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.executeRegisteredFunction(ixsl.ci, functionName, param);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual string[] getSearchTerms(FindInfo findInfo, int termType) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.getSearchTerms(ixsl.ci, findInfo, termType);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual int adminMode(int mode) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.adminMode(ixsl.ci, mode);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual FulltextConfig configureFulltext(string userId, FulltextConfig opts) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.configureFulltext(ixsl.ci, userId, opts);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual NotifyServerResult notifyServer(NotifyServerInfo msg) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.notifyServer(ixsl.ci, msg);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual BackupProfile[] configureBackup(BackupProfile[] backupProfiles) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.configureBackup(ixsl.ci, backupProfiles);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual string addUrlParams(string url, UrlParams @params) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.addUrlParams(ixsl.ci, url, @params);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual long openEventBus(EventBusParams @params) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.openEventBus(ixsl.ci, @params);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void closeEventBus(long busId) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.closeEventBus(ixsl.ci, busId);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual long createEventBusSubscriber() {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.createEventBusSubscriber(ixsl.ci);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void deleteEventBusSubscriber(long subsId) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.deleteEventBusSubscriber(ixsl.ci, subsId);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual long createEventBusListener(long subsId, EventListener eventListener) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.createEventBusListener(ixsl.ci, subsId, eventListener);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void deleteEventBusListener(long lsnId) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.deleteEventBusListener(ixsl.ci, lsnId);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual Event[] internalReceiveEvents(long subsId, long timeoutMillis) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.internalReceiveEvents(ixsl.ci, subsId, timeoutMillis);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual void sendEvents(long subsId, Event[] events) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			ixsl.ix.sendEvents(ixsl.ci, subsId, events);
			break;
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual string[] createRsaKeys() {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.createRsaKeys(ixsl.ci);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

public virtual string encryptStringRsa(string key, string data, bool encryptNotDecrypt) {
	int loginCountBeforeCall = ixsl.getLoginCount();
	for (int i=0; ; i++)
	{
		try 
		{
			return ixsl.ix.encryptStringRsa(ixsl.ci, key, data, encryptNotDecrypt);
		}
		catch(Exception ex)
		{
			loginCountBeforeCall = ixsl.reloginOrThrow(loginCountBeforeCall, i, ex);
		}
	}
}

	}
}
