/*
 * Client-side proxy that carries each IXServicePortIF operation over an IxDataStreamClient as a
 * request object and turns the reply back into a plain return value. Each remote operation builds
 * a fresh request of its own type, copies its arguments onto same-named fields, and passes it
 * through the virtual sendReceive, which hands it to the shared client in sr. The reply is cast
 * back to the request's own type. A non-null ixdatastreamMethodException on it is rethrown as
 * System.IO.IOException; otherwise the method returns its ixdatastreamMethodReturn field, if it
 * has one. Apart from sr, the class holds no state, so the order of related calls, such as
 * begin/end steps or first/next search pages, is up to the caller.
 */
namespace JalteTia.IndexServer {
    /// <summary>
    /// Implements IXServicePortIF purely by delegation: no argument validation, caching, retry or
    /// logging happens here. Such behaviour has to come from sr or from a subclass. Every method is
    /// virtual, so a subclass can override sendReceive to intercept all traffic, or override a
    /// single operation.
    /// </summary>
    public class IxDataStreamStubIXServicePortIF : IXServicePortIF {
        
        /// <summary>
        /// Transport shared by every call. The field is public and not readonly, so it can be
        /// replaced at any time, and each call uses whatever client is stored at that moment. A
        /// null value is not caught here; it surfaces on the first call as a NullReferenceException
        /// inside sendReceive.
        /// </summary>
        public IxDataStreamClient sr;
        
        /// <summary>
        /// Only stores the client: nothing is validated, opened or exchanged here, so the first
        /// network traffic happens on the first operation call.
        /// </summary>
        public IxDataStreamStubIXServicePortIF(IxDataStreamClient sr) {
            this.sr = sr;
        }
        
        /// <summary>
        /// Every operation goes through this method rather than calling sr directly, so this is the
        /// single point where all requests and replies pass. Callers cast the result to the exact
        /// request type they sent, so an override must return an object of that type or a subtype;
        /// anything else makes the caller's cast throw InvalidCastException.
        /// </summary>
        public virtual IxDataStream.Method sendReceive(IxDataStream.Method m) {
            return this.sr.sendReceive(m);
        }
        
        /// <summary>
        /// Sends nothing but the client info and returns nothing. The caller's only signal is
        /// whether an IOException is thrown, since a reply with no error field set simply lets the
        /// method return.
        /// </summary>
        public virtual void alive(ClientInfo ci) {
            // A new request object is built on every call, so two calls on the same instance share
            // no per-call state in this class.
            IxDataStreamMethodIXServicePortIFAlive localMethod = new IxDataStreamMethodIXServicePortIFAlive();
            localMethod.ci = ci;
            // The explicit cast needs the reply to be of the same request type that was sent. Any
            // other type throws InvalidCastException before the error field is ever read.
            IxDataStreamMethodIXServicePortIFAlive localReturn = ((IxDataStreamMethodIXServicePortIFAlive)(sendReceive(localMethod)));
            // Server-side failures come back as data on the reply rather than as thrown
            // exceptions. A non-null value here means the operation failed, and that value becomes
            // the IOException message, so callers see one exception type for every remote error.
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Forwards the numeric flow and node ids and the lockZ selector unchanged, then returns
        /// the WFEditNode from the reply. No range check on nFlowId or nNodeId happens here, so
        /// zero or negative ids reach the other end as given. Nothing about the edit is remembered,
        /// so pairing this with endEditWorkFlowNode is left to the caller.
        /// </summary>
        public virtual WFEditNode beginEditWorkFlowNode(ClientInfo ci, int nFlowId, int nNodeId, LockZ lockZ) {
            IxDataStreamMethodIXServicePortIFBeginEditWorkFlowNode localMethod = new IxDataStreamMethodIXServicePortIFBeginEditWorkFlowNode();
            localMethod.ci = ci;
            localMethod.nFlowId = nFlowId;
            localMethod.nNodeId = nNodeId;
            localMethod.lockZ = lockZ;
            IxDataStreamMethodIXServicePortIFBeginEditWorkFlowNode localReturn = ((IxDataStreamMethodIXServicePortIFBeginEditWorkFlowNode)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            // The return field is typed by the request class, so the value goes back to the caller
            // without any further cast or conversion.
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends the whole Sord object together with the target maskId and editInfoZ, and returns
        /// the reply's EditInfo. The sord reference is stored on the request as it is; this method
        /// neither clones it nor reads any of its fields.
        /// </summary>
        public virtual EditInfo changeSordMask(ClientInfo ci, Sord sord, string maskId, EditInfoZ editInfoZ) {
            IxDataStreamMethodIXServicePortIFChangeSordMask localMethod = new IxDataStreamMethodIXServicePortIFChangeSordMask();
            localMethod.ci = ci;
            localMethod.sord = sord;
            localMethod.maskId = maskId;
            localMethod.editInfoZ = editInfoZ;
            IxDataStreamMethodIXServicePortIFChangeSordMask localReturn = ((IxDataStreamMethodIXServicePortIFChangeSordMask)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Void operation: the colors array and unlockZ travel in one request, and success is known
        /// only because no IOException is thrown. A null or empty array is forwarded without
        /// inspection.
        /// </summary>
        public virtual void checkinColors(ClientInfo ci, ColorData[] colors, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFCheckinColors localMethod = new IxDataStreamMethodIXServicePortIFCheckinColors();
            localMethod.ci = ci;
            localMethod.colors = colors;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFCheckinColors localReturn = ((IxDataStreamMethodIXServicePortIFCheckinColors)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Same shape as checkinColors but for ConfigFile entries. Nothing is returned, so no
        /// per-file outcome is visible through this method; any failure arrives as a single
        /// IOException for the whole batch.
        /// </summary>
        public virtual void checkinConfigFiles(ClientInfo ci, ConfigFile[] configFiles, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFCheckinConfigFiles localMethod = new IxDataStreamMethodIXServicePortIFCheckinConfigFiles();
            localMethod.ci = ci;
            localMethod.configFiles = configFiles;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFCheckinConfigFiles localReturn = ((IxDataStreamMethodIXServicePortIFCheckinConfigFiles)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Sends only ci and the names array and returns the reply's ConfigFile array. Because this
        /// class keeps nothing between calls, anything from this result that checkinConfigFilesEnd
        /// later needs has to be passed in by the caller.
        /// </summary>
        public virtual ConfigFile[] checkinConfigFilesBegin(ClientInfo ci, string[] names) {
            IxDataStreamMethodIXServicePortIFCheckinConfigFilesBegin localMethod = new IxDataStreamMethodIXServicePortIFCheckinConfigFilesBegin();
            localMethod.ci = ci;
            localMethod.names = names;
            IxDataStreamMethodIXServicePortIFCheckinConfigFilesBegin localReturn = ((IxDataStreamMethodIXServicePortIFCheckinConfigFilesBegin)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Takes a configFiles array and unlockZ and returns a ConfigFile array taken from the
        /// reply. This method writes nothing back into the array it was given, so callers should
        /// use the return value rather than expect the argument to change.
        /// </summary>
        public virtual ConfigFile[] checkinConfigFilesEnd(ClientInfo ci, ConfigFile[] configFiles, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFCheckinConfigFilesEnd localMethod = new IxDataStreamMethodIXServicePortIFCheckinConfigFilesEnd();
            localMethod.ci = ci;
            localMethod.configFiles = configFiles;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFCheckinConfigFilesEnd localReturn = ((IxDataStreamMethodIXServicePortIFCheckinConfigFilesEnd)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Void call carrying counterInfos and unlockZ. No counter values come back here, so a
        /// caller that needs the resulting values has to fetch them with another call such as
        /// checkoutCounters.
        /// </summary>
        public virtual void checkinCounters(ClientInfo ci, CounterInfo[] counterInfos, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFCheckinCounters localMethod = new IxDataStreamMethodIXServicePortIFCheckinCounters();
            localMethod.ci = ci;
            localMethod.counterInfos = counterInfos;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFCheckinCounters localReturn = ((IxDataStreamMethodIXServicePortIFCheckinCounters)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Single-document form of checkinDocsBegin: one Document goes in and the reply's Document
        /// comes out. Nothing is kept for a later checkinDocEnd, so the caller must hold the
        /// returned Document if that step needs it.
        /// </summary>
        public virtual Document checkinDocBegin(ClientInfo ci, Document document) {
            IxDataStreamMethodIXServicePortIFCheckinDocBegin localMethod = new IxDataStreamMethodIXServicePortIFCheckinDocBegin();
            localMethod.ci = ci;
            localMethod.document = document;
            IxDataStreamMethodIXServicePortIFCheckinDocBegin localReturn = ((IxDataStreamMethodIXServicePortIFCheckinDocBegin)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Takes exactly the same parameters as checkinDocEnd (sord, sordZ, document, unlockZ).
        /// Here the two differ only in the request type that is built, so picking the wrong method
        /// at a call site compiles and is not detected by this class. Returns the reply's Document.
        /// </summary>
        public virtual Document checkinDocDupl(ClientInfo ci, Sord sord, SordZ sordZ, Document document, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFCheckinDocDupl localMethod = new IxDataStreamMethodIXServicePortIFCheckinDocDupl();
            localMethod.ci = ci;
            localMethod.sord = sord;
            localMethod.sordZ = sordZ;
            localMethod.document = document;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFCheckinDocDupl localReturn = ((IxDataStreamMethodIXServicePortIFCheckinDocDupl)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Bundles the Sord, its sordZ selector, the Document and unlockZ into one request and
        /// returns the reply's Document. Each argument is forwarded without a null check, so a
        /// missing sord or document is reported, if at all, by the other end as an IOException.
        /// </summary>
        public virtual Document checkinDocEnd(ClientInfo ci, Sord sord, SordZ sordZ, Document document, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFCheckinDocEnd localMethod = new IxDataStreamMethodIXServicePortIFCheckinDocEnd();
            localMethod.ci = ci;
            localMethod.sord = sord;
            localMethod.sordZ = sordZ;
            localMethod.document = document;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFCheckinDocEnd localReturn = ((IxDataStreamMethodIXServicePortIFCheckinDocEnd)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Returns an int read straight from the reply. This class gives that number no meaning and
        /// applies no range check, so zero or a negative value reaches the caller unchanged. A
        /// failure is signalled by an exception, not by the return value.
        /// </summary>
        public virtual int checkinDocMask(ClientInfo ci, DocMask docMask, DocMaskZ docMaskZ, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFCheckinDocMask localMethod = new IxDataStreamMethodIXServicePortIFCheckinDocMask();
            localMethod.ci = ci;
            localMethod.docMask = docMask;
            localMethod.docMaskZ = docMaskZ;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFCheckinDocMask localReturn = ((IxDataStreamMethodIXServicePortIFCheckinDocMask)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Array form of checkinDocBegin: the documents array goes out in one request and one
        /// Document array comes back. No relation between input and output length is enforced here.
        /// </summary>
        public virtual Document[] checkinDocsBegin(ClientInfo ci, Document[] documents) {
            IxDataStreamMethodIXServicePortIFCheckinDocsBegin localMethod = new IxDataStreamMethodIXServicePortIFCheckinDocsBegin();
            localMethod.ci = ci;
            localMethod.documents = documents;
            IxDataStreamMethodIXServicePortIFCheckinDocsBegin localReturn = ((IxDataStreamMethodIXServicePortIFCheckinDocsBegin)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends three parallel arrays, sords, sordZs and documents, plus one unlockZ for the whole
        /// batch. Nothing here checks that the arrays have equal length or line up by index, so a
        /// mismatch such as 3 sords with 2 documents is sent unchanged.
        /// </summary>
        public virtual Document[] checkinDocsEnd(ClientInfo ci, Sord[] sords, SordZ[] sordZs, Document[] documents, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFCheckinDocsEnd localMethod = new IxDataStreamMethodIXServicePortIFCheckinDocsEnd();
            localMethod.ci = ci;
            localMethod.sords = sords;
            localMethod.sordZs = sordZs;
            localMethod.documents = documents;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFCheckinDocsEnd localReturn = ((IxDataStreamMethodIXServicePortIFCheckinDocsEnd)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends keyInfos with unlockZ and returns an int array from the reply. Nothing here maps
        /// the returned ints back to the input entries; any such correspondence comes from the
        /// reply, not from this method.
        /// </summary>
        public virtual int[] checkinKeys(ClientInfo ci, KeyInfo[] keyInfos, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFCheckinKeys localMethod = new IxDataStreamMethodIXServicePortIFCheckinKeys();
            localMethod.ci = ci;
            localMethod.keyInfos = keyInfos;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFCheckinKeys localReturn = ((IxDataStreamMethodIXServicePortIFCheckinKeys)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Void call for a Keyword array plus unlockZ; completing without an IOException is the
        /// only success signal. Unlike checkinKeywordList, it takes a flat array rather than a
        /// KeywordList object.
        /// </summary>
        public virtual void checkinKeywords(ClientInfo ci, Keyword[] kws, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFCheckinKeywords localMethod = new IxDataStreamMethodIXServicePortIFCheckinKeywords();
            localMethod.ci = ci;
            localMethod.kws = kws;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFCheckinKeywords localReturn = ((IxDataStreamMethodIXServicePortIFCheckinKeywords)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Pairs one objId with an array of notes, a single noteZ that covers the whole request,
        /// and unlockZ. Returns the int array from the reply; whether it has one entry per note is
        /// not checked here.
        /// </summary>
        public virtual int[] checkinNotes(ClientInfo ci, string objId, Note[] notes, NoteZ noteZ, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFCheckinNotes localMethod = new IxDataStreamMethodIXServicePortIFCheckinNotes();
            localMethod.ci = ci;
            localMethod.objId = objId;
            localMethod.notes = notes;
            localMethod.noteZ = noteZ;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFCheckinNotes localReturn = ((IxDataStreamMethodIXServicePortIFCheckinNotes)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// The expandGroups flag is forwarded as given, alongside the Reminder, the receiverIds
        /// array and unlockZ. Returns an int array from the reply, whose length this code does not
        /// tie to receiverIds.
        /// </summary>
        public virtual int[] checkinReminder(ClientInfo ci, Reminder remi, string[] receiverIds, bool expandGroups, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFCheckinReminder localMethod = new IxDataStreamMethodIXServicePortIFCheckinReminder();
            localMethod.ci = ci;
            localMethod.remi = remi;
            localMethod.receiverIds = receiverIds;
            localMethod.expandGroups = expandGroups;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFCheckinReminder localReturn = ((IxDataStreamMethodIXServicePortIFCheckinReminder)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends the ReplSetName array and unlockZ. The call is void, so a caller that needs the
        /// stored state afterwards has to read it back, for example with checkoutReplNames.
        /// </summary>
        public virtual void checkinReplNames(ClientInfo ci, ReplSetName[] replNames, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFCheckinReplNames localMethod = new IxDataStreamMethodIXServicePortIFCheckinReplNames();
            localMethod.ci = ci;
            localMethod.replNames = replNames;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFCheckinReplNames localReturn = ((IxDataStreamMethodIXServicePortIFCheckinReplNames)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Sends a single ReportOptions object rather than an array, together with unlockZ. The
        /// call is void, so errors arrive only as IOException.
        /// </summary>
        public virtual void checkinReportOptions(ClientInfo ci, ReportOptions options, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFCheckinReportOptions localMethod = new IxDataStreamMethodIXServicePortIFCheckinReportOptions();
            localMethod.ci = ci;
            localMethod.options = options;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFCheckinReportOptions localReturn = ((IxDataStreamMethodIXServicePortIFCheckinReportOptions)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Sends sord, sordZ and unlockZ, but no Document as checkinDocEnd does, and returns an int
        /// from the reply. This method writes nothing back into sord, so the int result is the only
        /// value it hands back to the caller.
        /// </summary>
        public virtual int checkinSord(ClientInfo ci, Sord sord, SordZ sordZ, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFCheckinSord localMethod = new IxDataStreamMethodIXServicePortIFCheckinSord();
            localMethod.ci = ci;
            localMethod.sord = sord;
            localMethod.sordZ = sordZ;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFCheckinSord localReturn = ((IxDataStreamMethodIXServicePortIFCheckinSord)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Takes no unlockZ. It sends a parentId, an array of Sords and one sordZ that applies to
        /// all of them, and returns the reply's int array. parentId is a string, so an empty or
        /// null id is forwarded without complaint.
        /// </summary>
        public virtual int[] checkinSordPath(ClientInfo ci, string parentId, Sord[] sords, SordZ sordZ) {
            IxDataStreamMethodIXServicePortIFCheckinSordPath localMethod = new IxDataStreamMethodIXServicePortIFCheckinSordPath();
            localMethod.ci = ci;
            localMethod.parentId = parentId;
            localMethod.sords = sords;
            localMethod.sordZ = sordZ;
            IxDataStreamMethodIXServicePortIFCheckinSordPath localReturn = ((IxDataStreamMethodIXServicePortIFCheckinSordPath)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends sordTypes and unlockZ and returns nothing. deleteSordTypes and checkoutSordTypes
        /// select by int ids, which this void call does not hand back, so callers must get those
        /// ids some other way.
        /// </summary>
        public virtual void checkinSordTypes(ClientInfo ci, SordType[] sordTypes, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFCheckinSordTypes localMethod = new IxDataStreamMethodIXServicePortIFCheckinSordTypes();
            localMethod.ci = ci;
            localMethod.sordTypes = sordTypes;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFCheckinSordTypes localReturn = ((IxDataStreamMethodIXServicePortIFCheckinSordTypes)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Returns a StoreInfo array taken from the reply, not the storeInfos argument, which this
        /// method does not write to. The element type matches what checkoutStorage returns, so its
        /// result can be sent back here.
        /// </summary>
        public virtual StoreInfo[] checkinStorage(ClientInfo ci, StoreInfo[] storeInfos, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFCheckinStorage localMethod = new IxDataStreamMethodIXServicePortIFCheckinStorage();
            localMethod.ci = ci;
            localMethod.storeInfos = storeInfos;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFCheckinStorage localReturn = ((IxDataStreamMethodIXServicePortIFCheckinStorage)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends the SubsInfo array named deps, with unlockZ. deleteSubs takes the same array type
        /// under the same name, and checkoutSubs returns it, so entries read with one call can be
        /// passed to the others directly.
        /// </summary>
        public virtual void checkinSubs(ClientInfo ci, SubsInfo[] deps, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFCheckinSubs localMethod = new IxDataStreamMethodIXServicePortIFCheckinSubs();
            localMethod.ci = ci;
            localMethod.deps = deps;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFCheckinSubs localReturn = ((IxDataStreamMethodIXServicePortIFCheckinSubs)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Void; sends one UserProfile with unlockZ. The same type is the input of
        /// checkoutUserProfile and deleteUserProfile, so a single object can be used across all
        /// three calls.
        /// </summary>
        public virtual void checkinUserProfile(ClientInfo ci, UserProfile userProfile, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFCheckinUserProfile localMethod = new IxDataStreamMethodIXServicePortIFCheckinUserProfile();
            localMethod.ci = ci;
            localMethod.userProfile = userProfile;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFCheckinUserProfile localReturn = ((IxDataStreamMethodIXServicePortIFCheckinUserProfile)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Sends userInfos, the checkinUsersZ selector and unlockZ, and returns the reply's int
        /// array. No per-user validation happens here, so a null entry inside userInfos is
        /// forwarded as is.
        /// </summary>
        public virtual int[] checkinUsers(ClientInfo ci, UserInfo[] userInfos, CheckinUsersZ checkinUsersZ, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFCheckinUsers localMethod = new IxDataStreamMethodIXServicePortIFCheckinUsers();
            localMethod.ci = ci;
            localMethod.userInfos = userInfos;
            localMethod.checkinUsersZ = checkinUsersZ;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFCheckinUsers localReturn = ((IxDataStreamMethodIXServicePortIFCheckinUsers)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends a WFDiagram with workFlowDiagramZ and unlockZ and returns one int.
        /// checkinWorkflowTemplate takes the same argument types but returns an int array, so the
        /// two are not interchangeable at a call site even though their inputs are.
        /// </summary>
        public virtual int checkinWorkFlow(ClientInfo ci, WFDiagram wf, WFDiagramZ workFlowDiagramZ, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFCheckinWorkFlow localMethod = new IxDataStreamMethodIXServicePortIFCheckinWorkFlow();
            localMethod.ci = ci;
            localMethod.wf = wf;
            localMethod.workFlowDiagramZ = workFlowDiagramZ;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFCheckinWorkFlow localReturn = ((IxDataStreamMethodIXServicePortIFCheckinWorkFlow)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Selects nothing beyond lockZ and returns the reply's ColorData array as it is. The lockZ
        /// value is forwarded without interpretation, as in every other call here.
        /// </summary>
        public virtual ColorData[] checkoutColors(ClientInfo ci, LockZ lockZ) {
            IxDataStreamMethodIXServicePortIFCheckoutColors localMethod = new IxDataStreamMethodIXServicePortIFCheckoutColors();
            localMethod.ci = ci;
            localMethod.lockZ = lockZ;
            IxDataStreamMethodIXServicePortIFCheckoutColors localReturn = ((IxDataStreamMethodIXServicePortIFCheckoutColors)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Looks up by the names array with a configFileZ selector and lockZ and returns the
        /// reply's ConfigFile array. Nothing here checks that the result holds one entry per
        /// requested name or keeps the same order.
        /// </summary>
        public virtual ConfigFile[] checkoutConfigFiles(ClientInfo ci, string[] names, ConfigFileZ configFileZ, LockZ lockZ) {
            IxDataStreamMethodIXServicePortIFCheckoutConfigFiles localMethod = new IxDataStreamMethodIXServicePortIFCheckoutConfigFiles();
            localMethod.ci = ci;
            localMethod.names = names;
            localMethod.configFileZ = configFileZ;
            localMethod.lockZ = lockZ;
            IxDataStreamMethodIXServicePortIFCheckoutConfigFiles localReturn = ((IxDataStreamMethodIXServicePortIFCheckoutConfigFiles)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Forwards incrementCounters as a plain bool next to counterNames and lockZ. This class
        /// changes no counter itself, so whether the values advance depends only on how the other
        /// end treats that flag.
        /// </summary>
        public virtual CounterInfo[] checkoutCounters(ClientInfo ci, string[] counterNames, bool incrementCounters, LockZ lockZ) {
            IxDataStreamMethodIXServicePortIFCheckoutCounters localMethod = new IxDataStreamMethodIXServicePortIFCheckoutCounters();
            localMethod.ci = ci;
            localMethod.counterNames = counterNames;
            localMethod.incrementCounters = incrementCounters;
            localMethod.lockZ = lockZ;
            IxDataStreamMethodIXServicePortIFCheckoutCounters localReturn = ((IxDataStreamMethodIXServicePortIFCheckoutCounters)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends objId and docId as two separate strings, then editInfoZ and lockZ, and returns
        /// EditInfo. Both ids are strings in adjacent positions, so swapping them compiles and is
        /// not caught here.
        /// </summary>
        public virtual EditInfo checkoutDoc(ClientInfo ci, string objId, string docId, EditInfoZ editInfoZ, LockZ lockZ) {
            IxDataStreamMethodIXServicePortIFCheckoutDoc localMethod = new IxDataStreamMethodIXServicePortIFCheckoutDoc();
            localMethod.ci = ci;
            localMethod.objId = objId;
            localMethod.docId = docId;
            localMethod.editInfoZ = editInfoZ;
            localMethod.lockZ = lockZ;
            IxDataStreamMethodIXServicePortIFCheckoutDoc localReturn = ((IxDataStreamMethodIXServicePortIFCheckoutDoc)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Looks up a DocMask by its maskId string, with docMaskZ and lockZ. The returned DocMask
        /// has the type that checkinDocMask takes, so it can be passed straight back with a
        /// docMaskZ and unlockZ.
        /// </summary>
        public virtual DocMask checkoutDocMask(ClientInfo ci, string maskId, DocMaskZ docMaskZ, LockZ lockZ) {
            IxDataStreamMethodIXServicePortIFCheckoutDocMask localMethod = new IxDataStreamMethodIXServicePortIFCheckoutDocMask();
            localMethod.ci = ci;
            localMethod.maskId = maskId;
            localMethod.docMaskZ = docMaskZ;
            localMethod.lockZ = lockZ;
            IxDataStreamMethodIXServicePortIFCheckoutDocMask localReturn = ((IxDataStreamMethodIXServicePortIFCheckoutDocMask)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Selects by string ids, while checkinKeys returns int ids. Any conversion between the two
        /// forms is left to the caller. Returns the reply's KeyInfo array.
        /// </summary>
        public virtual KeyInfo[] checkoutKeys(ClientInfo ci, string[] ids, LockZ lockZ) {
            IxDataStreamMethodIXServicePortIFCheckoutKeys localMethod = new IxDataStreamMethodIXServicePortIFCheckoutKeys();
            localMethod.ci = ci;
            localMethod.ids = ids;
            localMethod.lockZ = lockZ;
            IxDataStreamMethodIXServicePortIFCheckoutKeys localReturn = ((IxDataStreamMethodIXServicePortIFCheckoutKeys)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Forwards max as an int with no bounds check, so zero or a negative value reaches the
        /// other end unchanged. kwids and keywordZ select what comes back as the Keyword array.
        /// </summary>
        public virtual Keyword[] checkoutKeywords(ClientInfo ci, string[] kwids, KeywordZ keywordZ, int max, LockZ lockZ) {
            IxDataStreamMethodIXServicePortIFCheckoutKeywords localMethod = new IxDataStreamMethodIXServicePortIFCheckoutKeywords();
            localMethod.ci = ci;
            localMethod.kwids = kwids;
            localMethod.keywordZ = keywordZ;
            localMethod.max = max;
            localMethod.lockZ = lockZ;
            IxDataStreamMethodIXServicePortIFCheckoutKeywords localReturn = ((IxDataStreamMethodIXServicePortIFCheckoutKeywords)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Scopes the lookup by one objId plus the noteIds array, with noteZ and lockZ.
        /// deleteNotes, by contrast, takes only noteIds and no objId, so the two calls are not
        /// symmetric.
        /// </summary>
        public virtual Note[] checkoutNotes(ClientInfo ci, string objId, string[] noteIds, NoteZ noteZ, LockZ lockZ) {
            IxDataStreamMethodIXServicePortIFCheckoutNotes localMethod = new IxDataStreamMethodIXServicePortIFCheckoutNotes();
            localMethod.ci = ci;
            localMethod.objId = objId;
            localMethod.noteIds = noteIds;
            localMethod.noteZ = noteZ;
            localMethod.lockZ = lockZ;
            IxDataStreamMethodIXServicePortIFCheckoutNotes localReturn = ((IxDataStreamMethodIXServicePortIFCheckoutNotes)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Selects by int reminderIds. These are the same kind of id that deleteReminders accepts
        /// and that checkinReminder returns as an int array, so those results can be fed in here
        /// directly.
        /// </summary>
        public virtual Reminder[] checkoutReminders(ClientInfo ci, int[] reminderIds, LockZ lockZ) {
            IxDataStreamMethodIXServicePortIFCheckoutReminders localMethod = new IxDataStreamMethodIXServicePortIFCheckoutReminders();
            localMethod.ci = ci;
            localMethod.reminderIds = reminderIds;
            localMethod.lockZ = lockZ;
            IxDataStreamMethodIXServicePortIFCheckoutReminders localReturn = ((IxDataStreamMethodIXServicePortIFCheckoutReminders)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Has no filter beyond lockZ and returns the reply's ReplSetName array, the same element
        /// type checkinReplNames sends.
        /// </summary>
        public virtual ReplSetName[] checkoutReplNames(ClientInfo ci, LockZ lockZ) {
            IxDataStreamMethodIXServicePortIFCheckoutReplNames localMethod = new IxDataStreamMethodIXServicePortIFCheckoutReplNames();
            localMethod.ci = ci;
            localMethod.lockZ = lockZ;
            IxDataStreamMethodIXServicePortIFCheckoutReplNames localReturn = ((IxDataStreamMethodIXServicePortIFCheckoutReplNames)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Takes only lockZ and returns a single ReportOptions object from the reply, the same type
        /// that checkinReportOptions accepts.
        /// </summary>
        public virtual ReportOptions checkoutReportOptions(ClientInfo ci, LockZ lockZ) {
            IxDataStreamMethodIXServicePortIFCheckoutReportOptions localMethod = new IxDataStreamMethodIXServicePortIFCheckoutReportOptions();
            localMethod.ci = ci;
            localMethod.lockZ = lockZ;
            IxDataStreamMethodIXServicePortIFCheckoutReportOptions localReturn = ((IxDataStreamMethodIXServicePortIFCheckoutReportOptions)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Returns EditInfo rather than a bare Sord. objId, editInfoZ and lockZ are forwarded
        /// unchanged, and an empty objId is not rejected here.
        /// </summary>
        public virtual EditInfo checkoutSord(ClientInfo ci, string objId, EditInfoZ editInfoZ, LockZ lockZ) {
            IxDataStreamMethodIXServicePortIFCheckoutSord localMethod = new IxDataStreamMethodIXServicePortIFCheckoutSord();
            localMethod.ci = ci;
            localMethod.objId = objId;
            localMethod.editInfoZ = editInfoZ;
            localMethod.lockZ = lockZ;
            IxDataStreamMethodIXServicePortIFCheckoutSord localReturn = ((IxDataStreamMethodIXServicePortIFCheckoutSord)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// One of the few checkout calls that takes no lock selector at all: only objId is sent.
        /// Returns the reply's SordHist array.
        /// </summary>
        public virtual SordHist[] checkoutSordHistory(ClientInfo ci, string objId) {
            IxDataStreamMethodIXServicePortIFCheckoutSordHistory localMethod = new IxDataStreamMethodIXServicePortIFCheckoutSordHistory();
            localMethod.ci = ci;
            localMethod.objId = objId;
            IxDataStreamMethodIXServicePortIFCheckoutSordHistory localReturn = ((IxDataStreamMethodIXServicePortIFCheckoutSordHistory)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Selects by int sordTypeIds with a sordTypeZ selector and lockZ. These ids are the same
        /// int kind that deleteSordTypes takes.
        /// </summary>
        public virtual SordType[] checkoutSordTypes(ClientInfo ci, int[] sordTypeIds, SordTypeZ sordTypeZ, LockZ lockZ) {
            IxDataStreamMethodIXServicePortIFCheckoutSordTypes localMethod = new IxDataStreamMethodIXServicePortIFCheckoutSordTypes();
            localMethod.ci = ci;
            localMethod.sordTypeIds = sordTypeIds;
            localMethod.sordTypeZ = sordTypeZ;
            localMethod.lockZ = lockZ;
            IxDataStreamMethodIXServicePortIFCheckoutSordTypes localReturn = ((IxDataStreamMethodIXServicePortIFCheckoutSordTypes)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Selects by string ids with lockZ and returns a StoreInfo array, the same element type
        /// that checkinStorage both takes and returns.
        /// </summary>
        public virtual StoreInfo[] checkoutStorage(ClientInfo ci, string[] ids, LockZ lockZ) {
            IxDataStreamMethodIXServicePortIFCheckoutStorage localMethod = new IxDataStreamMethodIXServicePortIFCheckoutStorage();
            localMethod.ci = ci;
            localMethod.ids = ids;
            localMethod.lockZ = lockZ;
            IxDataStreamMethodIXServicePortIFCheckoutStorage localReturn = ((IxDataStreamMethodIXServicePortIFCheckoutStorage)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Selects by a single userId rather than by a list of entries. The SubsInfo array it
        /// returns is the type that checkinSubs and deleteSubs accept as deps.
        /// </summary>
        public virtual SubsInfo[] checkoutSubs(ClientInfo ci, string userId, LockZ lockZ) {
            IxDataStreamMethodIXServicePortIFCheckoutSubs localMethod = new IxDataStreamMethodIXServicePortIFCheckoutSubs();
            localMethod.ci = ci;
            localMethod.userId = userId;
            localMethod.lockZ = lockZ;
            IxDataStreamMethodIXServicePortIFCheckoutSubs localReturn = ((IxDataStreamMethodIXServicePortIFCheckoutSubs)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Takes a UserProfile as input and returns another from the reply. The argument is not
        /// modified by this method, so callers should work with the return value.
        /// </summary>
        public virtual UserProfile checkoutUserProfile(ClientInfo ci, UserProfile userProfile, LockZ lockZ) {
            IxDataStreamMethodIXServicePortIFCheckoutUserProfile localMethod = new IxDataStreamMethodIXServicePortIFCheckoutUserProfile();
            localMethod.ci = ci;
            localMethod.userProfile = userProfile;
            localMethod.lockZ = lockZ;
            IxDataStreamMethodIXServicePortIFCheckoutUserProfile localReturn = ((IxDataStreamMethodIXServicePortIFCheckoutUserProfile)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Selects by string ids with checkoutUsersZ and lockZ. getUserNames takes the same ids and
        /// checkoutUsersZ but no lockZ, and returns UserName entries instead of UserInfo.
        /// </summary>
        public virtual UserInfo[] checkoutUsers(ClientInfo ci, string[] ids, CheckoutUsersZ checkoutUsersZ, LockZ lockZ) {
            IxDataStreamMethodIXServicePortIFCheckoutUsers localMethod = new IxDataStreamMethodIXServicePortIFCheckoutUsers();
            localMethod.ci = ci;
            localMethod.ids = ids;
            localMethod.checkoutUsersZ = checkoutUsersZ;
            localMethod.lockZ = lockZ;
            IxDataStreamMethodIXServicePortIFCheckoutUsers localReturn = ((IxDataStreamMethodIXServicePortIFCheckoutUsers)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Needs both a typeZ and a workFlowDiagramZ selector besides flowId and lockZ. Returns the
        /// WFDiagram from the reply. flowId is a string here, while the node-editing calls use an
        /// int nFlowId.
        /// </summary>
        public virtual WFDiagram checkoutWorkFlow(ClientInfo ci, string flowId, WFTypeZ typeZ, WFDiagramZ workFlowDiagramZ, LockZ lockZ) {
            IxDataStreamMethodIXServicePortIFCheckoutWorkFlow localMethod = new IxDataStreamMethodIXServicePortIFCheckoutWorkFlow();
            localMethod.ci = ci;
            localMethod.flowId = flowId;
            localMethod.typeZ = typeZ;
            localMethod.workFlowDiagramZ = workFlowDiagramZ;
            localMethod.lockZ = lockZ;
            IxDataStreamMethodIXServicePortIFCheckoutWorkFlow localReturn = ((IxDataStreamMethodIXServicePortIFCheckoutWorkFlow)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Returns the bool from the reply. A false result and an IOException are separate
        /// outcomes, because only a non-null error field causes the throw.
        /// </summary>
        public virtual bool cleanupStart(ClientInfo ci, DeleteOptions deleteOptions) {
            IxDataStreamMethodIXServicePortIFCleanupStart localMethod = new IxDataStreamMethodIXServicePortIFCleanupStart();
            localMethod.ci = ci;
            localMethod.deleteOptions = deleteOptions;
            IxDataStreamMethodIXServicePortIFCleanupStart localReturn = ((IxDataStreamMethodIXServicePortIFCleanupStart)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Takes only ci and returns a JobState. Unlike queryJobState, no job id is sent.
        /// </summary>
        public virtual JobState cleanupState(ClientInfo ci) {
            IxDataStreamMethodIXServicePortIFCleanupState localMethod = new IxDataStreamMethodIXServicePortIFCleanupState();
            localMethod.ci = ci;
            IxDataStreamMethodIXServicePortIFCleanupState localReturn = ((IxDataStreamMethodIXServicePortIFCleanupState)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Bool result handled as in cleanupStart: a false return is not treated as an error by
        /// this method.
        /// </summary>
        public virtual bool cleanupStop(ClientInfo ci) {
            IxDataStreamMethodIXServicePortIFCleanupStop localMethod = new IxDataStreamMethodIXServicePortIFCleanupStop();
            localMethod.ci = ci;
            IxDataStreamMethodIXServicePortIFCleanupStop localReturn = ((IxDataStreamMethodIXServicePortIFCleanupStop)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Forwards three independent bools in the order activeJobs, finishedJobs, fullInfo.
        /// Passing both activeJobs and finishedJobs as false is not rejected here. Since all three
        /// are bools, a call site that swaps them still compiles.
        /// </summary>
        public virtual JobState[] collectJobStates(ClientInfo ci, bool activeJobs, bool finishedJobs, bool fullInfo) {
            IxDataStreamMethodIXServicePortIFCollectJobStates localMethod = new IxDataStreamMethodIXServicePortIFCollectJobStates();
            localMethod.ci = ci;
            localMethod.activeJobs = activeJobs;
            localMethod.finishedJobs = finishedJobs;
            localMethod.fullInfo = fullInfo;
            IxDataStreamMethodIXServicePortIFCollectJobStates localReturn = ((IxDataStreamMethodIXServicePortIFCollectJobStates)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Dates travel as strings (enterDateIso, exitDateIso) with no parsing or format check in
        /// this class, so a malformed value fails only on the other end, if at all. nodeType is a
        /// raw int, and the two trailing bools, onlyActive and onlyStartNodes, sit next to each
        /// other with the same type, so their order at call sites needs care.
        /// </summary>
        public virtual WFCollectNode[] collectWorkFlowNodes(ClientInfo ci, string flowName, WFTypeZ wfTypeZ, string nodeName, int nodeType, string objId, string enterDateIso, string exitDateIso, string[] userIds, bool onlyActive, bool onlyStartNodes) {
            IxDataStreamMethodIXServicePortIFCollectWorkFlowNodes localMethod = new IxDataStreamMethodIXServicePortIFCollectWorkFlowNodes();
            localMethod.ci = ci;
            localMethod.flowName = flowName;
            localMethod.wfTypeZ = wfTypeZ;
            localMethod.nodeName = nodeName;
            localMethod.nodeType = nodeType;
            localMethod.objId = objId;
            localMethod.enterDateIso = enterDateIso;
            localMethod.exitDateIso = exitDateIso;
            localMethod.userIds = userIds;
            localMethod.onlyActive = onlyActive;
            localMethod.onlyStartNodes = onlyStartNodes;
            IxDataStreamMethodIXServicePortIFCollectWorkFlowNodes localReturn = ((IxDataStreamMethodIXServicePortIFCollectWorkFlowNodes)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Returns IdName entries rather than full WFDiagram objects. Only typeZ narrows the
        /// request.
        /// </summary>
        public virtual IdName[] collectWorkFlows(ClientInfo ci, WFTypeZ typeZ) {
            IxDataStreamMethodIXServicePortIFCollectWorkFlows localMethod = new IxDataStreamMethodIXServicePortIFCollectWorkFlows();
            localMethod.ci = ci;
            localMethod.typeZ = typeZ;
            IxDataStreamMethodIXServicePortIFCollectWorkFlows localReturn = ((IxDataStreamMethodIXServicePortIFCollectWorkFlows)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Opens a search with findInfo, max and wfDiagramZ and returns a FindResult. This class
        /// does not extract or remember any search id, so findNextWorkflows and findClose must be
        /// given it explicitly.
        /// </summary>
        public virtual FindResult findFirstWorkflows(ClientInfo ci, FindWorkflowInfo findInfo, int max, WFDiagramZ wfDiagramZ) {
            IxDataStreamMethodIXServicePortIFFindFirstWorkflows localMethod = new IxDataStreamMethodIXServicePortIFFindFirstWorkflows();
            localMethod.ci = ci;
            localMethod.findInfo = findInfo;
            localMethod.max = max;
            localMethod.wfDiagramZ = wfDiagramZ;
            IxDataStreamMethodIXServicePortIFFindFirstWorkflows localReturn = ((IxDataStreamMethodIXServicePortIFFindFirstWorkflows)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Uses the parameter names index and maxResults, where the other findNext variants use idx
        /// and max. Values are forwarded untouched: index 0 with maxResults 50 is sent exactly so,
        /// with no paging arithmetic done here.
        /// </summary>
        public virtual FindResult findNextWorkflows(ClientInfo ci, string searchId, int index, int maxResults) {
            IxDataStreamMethodIXServicePortIFFindNextWorkflows localMethod = new IxDataStreamMethodIXServicePortIFFindNextWorkflows();
            localMethod.ci = ci;
            localMethod.searchId = searchId;
            localMethod.index = index;
            localMethod.maxResults = maxResults;
            IxDataStreamMethodIXServicePortIFFindNextWorkflows localReturn = ((IxDataStreamMethodIXServicePortIFFindNextWorkflows)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends one keyword id and returns a string from the reply. Nothing is cached, so repeated
        /// calls with the same kwid each make a full round trip.
        /// </summary>
        public virtual string cookKeyword(ClientInfo ci, string kwid) {
            IxDataStreamMethodIXServicePortIFCookKeyword localMethod = new IxDataStreamMethodIXServicePortIFCookKeyword();
            localMethod.ci = ci;
            localMethod.kwid = kwid;
            IxDataStreamMethodIXServicePortIFCookKeyword localReturn = ((IxDataStreamMethodIXServicePortIFCookKeyword)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// newParentId comes before objId. Both are strings, so swapping them compiles and is not
        /// detected here. Returns an int from the reply.
        /// </summary>
        public virtual int copySord(ClientInfo ci, string newParentId, string objId, CopyInfo copyInfo, CopySordZ copySordZ) {
            IxDataStreamMethodIXServicePortIFCopySord localMethod = new IxDataStreamMethodIXServicePortIFCopySord();
            localMethod.ci = ci;
            localMethod.newParentId = newParentId;
            localMethod.objId = objId;
            localMethod.copyInfo = copyInfo;
            localMethod.copySordZ = copySordZ;
            IxDataStreamMethodIXServicePortIFCopySord localReturn = ((IxDataStreamMethodIXServicePortIFCopySord)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends parentId, maskId and docTemplate as strings, then editInfoZ, and returns EditInfo.
        /// createSord has the same shape without docTemplate, and the three adjacent strings can be
        /// swapped at a call site without a compile error.
        /// </summary>
        public virtual EditInfo createDoc(ClientInfo ci, string parentId, string maskId, string docTemplate, EditInfoZ editInfoZ) {
            IxDataStreamMethodIXServicePortIFCreateDoc localMethod = new IxDataStreamMethodIXServicePortIFCreateDoc();
            localMethod.ci = ci;
            localMethod.parentId = parentId;
            localMethod.maskId = maskId;
            localMethod.docTemplate = docTemplate;
            localMethod.editInfoZ = editInfoZ;
            IxDataStreamMethodIXServicePortIFCreateDoc localReturn = ((IxDataStreamMethodIXServicePortIFCreateDoc)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Takes only a maskId and returns a DocMask from the reply. This call sends nothing
        /// further with that object.
        /// </summary>
        public virtual DocMask createDocMask(ClientInfo ci, string maskId) {
            IxDataStreamMethodIXServicePortIFCreateDocMask localMethod = new IxDataStreamMethodIXServicePortIFCreateDocMask();
            localMethod.ci = ci;
            localMethod.maskId = maskId;
            IxDataStreamMethodIXServicePortIFCreateDocMask localReturn = ((IxDataStreamMethodIXServicePortIFCreateDocMask)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends nothing but ci and returns a KeyInfo from the reply.
        /// </summary>
        public virtual KeyInfo createKey(ClientInfo ci) {
            IxDataStreamMethodIXServicePortIFCreateKey localMethod = new IxDataStreamMethodIXServicePortIFCreateKey();
            localMethod.ci = ci;
            IxDataStreamMethodIXServicePortIFCreateKey localReturn = ((IxDataStreamMethodIXServicePortIFCreateKey)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Returns a Note for objId. createNote2 is a separate request type that also sends
        /// noteType and templId, so the two are not overloads on the wire.
        /// </summary>
        public virtual Note createNote(ClientInfo ci, string objId) {
            IxDataStreamMethodIXServicePortIFCreateNote localMethod = new IxDataStreamMethodIXServicePortIFCreateNote();
            localMethod.ci = ci;
            localMethod.objId = objId;
            IxDataStreamMethodIXServicePortIFCreateNote localReturn = ((IxDataStreamMethodIXServicePortIFCreateNote)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// noteType is a raw int and templId a string. Both are forwarded unchecked, and this class
        /// gives neither value a meaning.
        /// </summary>
        public virtual Note createNote2(ClientInfo ci, string objId, int noteType, string templId) {
            IxDataStreamMethodIXServicePortIFCreateNote2 localMethod = new IxDataStreamMethodIXServicePortIFCreateNote2();
            localMethod.ci = ci;
            localMethod.objId = objId;
            localMethod.noteType = noteType;
            localMethod.templId = templId;
            IxDataStreamMethodIXServicePortIFCreateNote2 localReturn = ((IxDataStreamMethodIXServicePortIFCreateNote2)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Returns a Reminder for objId. This call sends nothing further with it; checkinReminder
        /// is where a Reminder travels together with receiverIds.
        /// </summary>
        public virtual Reminder createReminder(ClientInfo ci, string objId) {
            IxDataStreamMethodIXServicePortIFCreateReminder localMethod = new IxDataStreamMethodIXServicePortIFCreateReminder();
            localMethod.ci = ci;
            localMethod.objId = objId;
            IxDataStreamMethodIXServicePortIFCreateReminder localReturn = ((IxDataStreamMethodIXServicePortIFCreateReminder)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Same as createDoc without a template argument; parentId and maskId are forwarded with
        /// editInfoZ, and the reply's EditInfo is returned.
        /// </summary>
        public virtual EditInfo createSord(ClientInfo ci, string parentId, string maskId, EditInfoZ editInfoZ) {
            IxDataStreamMethodIXServicePortIFCreateSord localMethod = new IxDataStreamMethodIXServicePortIFCreateSord();
            localMethod.ci = ci;
            localMethod.parentId = parentId;
            localMethod.maskId = maskId;
            localMethod.editInfoZ = editInfoZ;
            IxDataStreamMethodIXServicePortIFCreateSord localReturn = ((IxDataStreamMethodIXServicePortIFCreateSord)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// rightsAsUserId is forwarded as a plain string, and null or empty is not caught here.
        /// Returns UserInfo from the reply.
        /// </summary>
        public virtual UserInfo createUser(ClientInfo ci, string rightsAsUserId) {
            IxDataStreamMethodIXServicePortIFCreateUser localMethod = new IxDataStreamMethodIXServicePortIFCreateUser();
            localMethod.ci = ci;
            localMethod.rightsAsUserId = rightsAsUserId;
            IxDataStreamMethodIXServicePortIFCreateUser localReturn = ((IxDataStreamMethodIXServicePortIFCreateUser)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// nodeId and nodeTypeC are adjacent ints, so swapping them at a call site compiles and is
        /// not detected here. Returns the reply's WFNode.
        /// </summary>
        public virtual WFNode createWFNode(ClientInfo ci, int nodeId, int nodeTypeC) {
            IxDataStreamMethodIXServicePortIFCreateWFNode localMethod = new IxDataStreamMethodIXServicePortIFCreateWFNode();
            localMethod.ci = ci;
            localMethod.nodeId = nodeId;
            localMethod.nodeTypeC = nodeTypeC;
            IxDataStreamMethodIXServicePortIFCreateWFNode localReturn = ((IxDataStreamMethodIXServicePortIFCreateWFNode)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends wfName and typeZ and returns a WFDiagram from the reply.
        /// </summary>
        public virtual WFDiagram createWorkFlow(ClientInfo ci, string wfName, WFTypeZ typeZ) {
            IxDataStreamMethodIXServicePortIFCreateWorkFlow localMethod = new IxDataStreamMethodIXServicePortIFCreateWorkFlow();
            localMethod.ci = ci;
            localMethod.wfName = wfName;
            localMethod.typeZ = typeZ;
            IxDataStreamMethodIXServicePortIFCreateWorkFlow localReturn = ((IxDataStreamMethodIXServicePortIFCreateWorkFlow)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Deletes by the names array with unlockZ. The call is void, so there is no count of what
        /// was removed.
        /// </summary>
        public virtual void deleteConfigFiles(ClientInfo ci, string[] names, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFDeleteConfigFiles localMethod = new IxDataStreamMethodIXServicePortIFDeleteConfigFiles();
            localMethod.ci = ci;
            localMethod.names = names;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFDeleteConfigFiles localReturn = ((IxDataStreamMethodIXServicePortIFDeleteConfigFiles)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Deletes by counterNames with unlockZ. The name array is the same kind checkoutCounters
        /// takes.
        /// </summary>
        public virtual void deleteCounters(ClientInfo ci, string[] counterNames, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFDeleteCounters localMethod = new IxDataStreamMethodIXServicePortIFDeleteCounters();
            localMethod.ci = ci;
            localMethod.counterNames = counterNames;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFDeleteCounters localReturn = ((IxDataStreamMethodIXServicePortIFDeleteCounters)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Sends assignMaskId next to maskId. Both are strings in that order, so swapping them
        /// compiles. Returns the reply's bool, which is separate from the IOException failure path.
        /// </summary>
        public virtual bool deleteDocMask(ClientInfo ci, string maskId, string assignMaskId, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFDeleteDocMask localMethod = new IxDataStreamMethodIXServicePortIFDeleteDocMask();
            localMethod.ci = ci;
            localMethod.maskId = maskId;
            localMethod.assignMaskId = assignMaskId;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFDeleteDocMask localReturn = ((IxDataStreamMethodIXServicePortIFDeleteDocMask)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Deletes by string ids, the same kind checkoutKeys accepts, together with unlockZ.
        /// </summary>
        public virtual void deleteKeys(ClientInfo ci, string[] ids, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFDeleteKeys localMethod = new IxDataStreamMethodIXServicePortIFDeleteKeys();
            localMethod.ci = ci;
            localMethod.ids = ids;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFDeleteKeys localReturn = ((IxDataStreamMethodIXServicePortIFDeleteKeys)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Deletes by kwids with unlockZ. deleteKeywordList takes a single kwid instead of an
        /// array.
        /// </summary>
        public virtual void deleteKeywords(ClientInfo ci, string[] kwids, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFDeleteKeywords localMethod = new IxDataStreamMethodIXServicePortIFDeleteKeywords();
            localMethod.ci = ci;
            localMethod.kwids = kwids;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFDeleteKeywords localReturn = ((IxDataStreamMethodIXServicePortIFDeleteKeywords)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Deletes by noteIds alone with unlockZ; unlike checkoutNotes, no objId is sent.
        /// </summary>
        public virtual void deleteNotes(ClientInfo ci, string[] noteIds, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFDeleteNotes localMethod = new IxDataStreamMethodIXServicePortIFDeleteNotes();
            localMethod.ci = ci;
            localMethod.noteIds = noteIds;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFDeleteNotes localReturn = ((IxDataStreamMethodIXServicePortIFDeleteNotes)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Deletes by int reminderIds with unlockZ, the same id kind checkoutReminders uses.
        /// </summary>
        public virtual void deleteReminders(ClientInfo ci, int[] reminderIds, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFDeleteReminders localMethod = new IxDataStreamMethodIXServicePortIFDeleteReminders();
            localMethod.ci = ci;
            localMethod.reminderIds = reminderIds;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFDeleteReminders localReturn = ((IxDataStreamMethodIXServicePortIFDeleteReminders)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Sends endDateISO as a raw string without parsing it here, and takes no lock selector.
        /// </summary>
        public virtual void deleteReport(ClientInfo ci, string endDateISO) {
            IxDataStreamMethodIXServicePortIFDeleteReport localMethod = new IxDataStreamMethodIXServicePortIFDeleteReport();
            localMethod.ci = ci;
            localMethod.endDateISO = endDateISO;
            IxDataStreamMethodIXServicePortIFDeleteReport localReturn = ((IxDataStreamMethodIXServicePortIFDeleteReport)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// parentId comes before objId, both strings, followed by unlockZ and deleteOptions.
        /// Returns the reply's bool. deleteOptions has the same type cleanupStart takes.
        /// </summary>
        public virtual bool deleteSord(ClientInfo ci, string parentId, string objId, LockZ unlockZ, DeleteOptions deleteOptions) {
            IxDataStreamMethodIXServicePortIFDeleteSord localMethod = new IxDataStreamMethodIXServicePortIFDeleteSord();
            localMethod.ci = ci;
            localMethod.parentId = parentId;
            localMethod.objId = objId;
            localMethod.unlockZ = unlockZ;
            localMethod.deleteOptions = deleteOptions;
            IxDataStreamMethodIXServicePortIFDeleteSord localReturn = ((IxDataStreamMethodIXServicePortIFDeleteSord)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Deletes by int sordTypeIds with unlockZ.
        /// </summary>
        public virtual void deleteSordTypes(ClientInfo ci, int[] sordTypeIds, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFDeleteSordTypes localMethod = new IxDataStreamMethodIXServicePortIFDeleteSordTypes();
            localMethod.ci = ci;
            localMethod.sordTypeIds = sordTypeIds;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFDeleteSordTypes localReturn = ((IxDataStreamMethodIXServicePortIFDeleteSordTypes)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Deletes the entries in the deps array with unlockZ. The array type matches checkinSubs,
        /// so the same array can be passed to either call.
        /// </summary>
        public virtual void deleteSubs(ClientInfo ci, SubsInfo[] deps, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFDeleteSubs localMethod = new IxDataStreamMethodIXServicePortIFDeleteSubs();
            localMethod.ci = ci;
            localMethod.deps = deps;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFDeleteSubs localReturn = ((IxDataStreamMethodIXServicePortIFDeleteSubs)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Sends a whole UserProfile rather than an id, with unlockZ.
        /// </summary>
        public virtual void deleteUserProfile(ClientInfo ci, UserProfile userProfile, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFDeleteUserProfile localMethod = new IxDataStreamMethodIXServicePortIFDeleteUserProfile();
            localMethod.ci = ci;
            localMethod.userProfile = userProfile;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFDeleteUserProfile localReturn = ((IxDataStreamMethodIXServicePortIFDeleteUserProfile)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Deletes by string ids, the same kind checkoutUsers takes, with unlockZ.
        /// </summary>
        public virtual void deleteUsers(ClientInfo ci, string[] ids, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFDeleteUsers localMethod = new IxDataStreamMethodIXServicePortIFDeleteUsers();
            localMethod.ci = ci;
            localMethod.ids = ids;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFDeleteUsers localReturn = ((IxDataStreamMethodIXServicePortIFDeleteUsers)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Deletes by flowId with typeZ and unlockZ. The call is void, so no information about what
        /// was removed comes back.
        /// </summary>
        public virtual void deleteWorkFlow(ClientInfo ci, string flowId, WFTypeZ typeZ, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFDeleteWorkFlow localMethod = new IxDataStreamMethodIXServicePortIFDeleteWorkFlow();
            localMethod.ci = ci;
            localMethod.flowId = flowId;
            localMethod.typeZ = typeZ;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFDeleteWorkFlow localReturn = ((IxDataStreamMethodIXServicePortIFDeleteWorkFlow)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Carries bTerminate and bCancel as two separate bools, and this class does not reject
        /// both being true. arrEnterNodesIds is an int array forwarded as is, including when null
        /// or empty.
        /// </summary>
        public virtual void endEditWorkFlowNode(ClientInfo ci, int nFlowId, int nNodeId, bool bTerminate, bool bCancel, string sName, string sComment, int[] arrEnterNodesIds) {
            IxDataStreamMethodIXServicePortIFEndEditWorkFlowNode localMethod = new IxDataStreamMethodIXServicePortIFEndEditWorkFlowNode();
            localMethod.ci = ci;
            localMethod.nFlowId = nFlowId;
            localMethod.nNodeId = nNodeId;
            localMethod.bTerminate = bTerminate;
            localMethod.bCancel = bCancel;
            localMethod.sName = sName;
            localMethod.sComment = sComment;
            localMethod.arrEnterNodesIds = arrEnterNodesIds;
            IxDataStreamMethodIXServicePortIFEndEditWorkFlowNode localReturn = ((IxDataStreamMethodIXServicePortIFEndEditWorkFlowNode)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Sends only the searchId. No local search state exists in this class to release, so the
        /// call has an effect only at the other end.
        /// </summary>
        public virtual void findClose(ClientInfo ci, string searchId) {
            IxDataStreamMethodIXServicePortIFFindClose localMethod = new IxDataStreamMethodIXServicePortIFFindClose();
            localMethod.ci = ci;
            localMethod.searchId = searchId;
            IxDataStreamMethodIXServicePortIFFindClose localReturn = ((IxDataStreamMethodIXServicePortIFFindClose)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Opens a config-file search with findInfo, max and configFileZ. The FindResult is
        /// returned as is; any search id inside it must be passed back by the caller on later
        /// pages.
        /// </summary>
        public virtual FindResult findFirstConfigFiles(ClientInfo ci, FindConfigFileInfo findInfo, int max, ConfigFileZ configFileZ) {
            IxDataStreamMethodIXServicePortIFFindFirstConfigFiles localMethod = new IxDataStreamMethodIXServicePortIFFindFirstConfigFiles();
            localMethod.ci = ci;
            localMethod.findInfo = findInfo;
            localMethod.max = max;
            localMethod.configFileZ = configFileZ;
            IxDataStreamMethodIXServicePortIFFindFirstConfigFiles localReturn = ((IxDataStreamMethodIXServicePortIFFindFirstConfigFiles)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Takes only opts and max, with no selector object, and returns the reply's FindResult.
        /// </summary>
        public virtual FindResult findFirstReportInfos(ClientInfo ci, FindReportInfo opts, int max) {
            IxDataStreamMethodIXServicePortIFFindFirstReportInfos localMethod = new IxDataStreamMethodIXServicePortIFFindFirstReportInfos();
            localMethod.ci = ci;
            localMethod.opts = opts;
            localMethod.max = max;
            IxDataStreamMethodIXServicePortIFFindFirstReportInfos localReturn = ((IxDataStreamMethodIXServicePortIFFindFirstReportInfos)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Opens a Sord search with findInfo, max and sordZ. The FindInfo type is also what
        /// getContextTerms and getSearchTerms take, so one query object can drive all three.
        /// </summary>
        public virtual FindResult findFirstSords(ClientInfo ci, FindInfo findInfo, int max, SordZ sordZ) {
            IxDataStreamMethodIXServicePortIFFindFirstSords localMethod = new IxDataStreamMethodIXServicePortIFFindFirstSords();
            localMethod.ci = ci;
            localMethod.findInfo = findInfo;
            localMethod.max = max;
            localMethod.sordZ = sordZ;
            IxDataStreamMethodIXServicePortIFFindFirstSords localReturn = ((IxDataStreamMethodIXServicePortIFFindFirstSords)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Opens a task search with findInfo and max and returns the reply's FindResult.
        /// </summary>
        public virtual FindResult findFirstTasks(ClientInfo ci, FindTasksInfo findInfo, int max) {
            IxDataStreamMethodIXServicePortIFFindFirstTasks localMethod = new IxDataStreamMethodIXServicePortIFFindFirstTasks();
            localMethod.ci = ci;
            localMethod.findInfo = findInfo;
            localMethod.max = max;
            IxDataStreamMethodIXServicePortIFFindFirstTasks localReturn = ((IxDataStreamMethodIXServicePortIFFindFirstTasks)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Repeats configFileZ on every page, so a caller can change it between pages; this class
        /// does not enforce that it matches the value sent to findFirstConfigFiles.
        /// </summary>
        public virtual FindResult findNextConfigFiles(ClientInfo ci, string searchId, int idx, int max, ConfigFileZ configFileZ) {
            IxDataStreamMethodIXServicePortIFFindNextConfigFiles localMethod = new IxDataStreamMethodIXServicePortIFFindNextConfigFiles();
            localMethod.ci = ci;
            localMethod.searchId = searchId;
            localMethod.idx = idx;
            localMethod.max = max;
            localMethod.configFileZ = configFileZ;
            IxDataStreamMethodIXServicePortIFFindNextConfigFiles localReturn = ((IxDataStreamMethodIXServicePortIFFindNextConfigFiles)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Pages through report infos by searchId, idx and max. Nothing here checks that idx lies
        /// within the result.
        /// </summary>
        public virtual FindResult findNextReportInfos(ClientInfo ci, string searchId, int idx, int max) {
            IxDataStreamMethodIXServicePortIFFindNextReportInfos localMethod = new IxDataStreamMethodIXServicePortIFFindNextReportInfos();
            localMethod.ci = ci;
            localMethod.searchId = searchId;
            localMethod.idx = idx;
            localMethod.max = max;
            IxDataStreamMethodIXServicePortIFFindNextReportInfos localReturn = ((IxDataStreamMethodIXServicePortIFFindNextReportInfos)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Like findNextConfigFiles, resends the selector (sordZ) on each page rather than relying
        /// on the one from findFirstSords.
        /// </summary>
        public virtual FindResult findNextSords(ClientInfo ci, string searchId, int idx, int max, SordZ sordZ) {
            IxDataStreamMethodIXServicePortIFFindNextSords localMethod = new IxDataStreamMethodIXServicePortIFFindNextSords();
            localMethod.ci = ci;
            localMethod.searchId = searchId;
            localMethod.idx = idx;
            localMethod.max = max;
            localMethod.sordZ = sordZ;
            IxDataStreamMethodIXServicePortIFFindNextSords localReturn = ((IxDataStreamMethodIXServicePortIFFindNextSords)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Pages through task results by searchId, idx and max, with no selector.
        /// </summary>
        public virtual FindResult findNextTasks(ClientInfo ci, string searchId, int idx, int max) {
            IxDataStreamMethodIXServicePortIFFindNextTasks localMethod = new IxDataStreamMethodIXServicePortIFFindNextTasks();
            localMethod.ci = ci;
            localMethod.searchId = searchId;
            localMethod.idx = idx;
            localMethod.max = max;
            IxDataStreamMethodIXServicePortIFFindNextTasks localReturn = ((IxDataStreamMethodIXServicePortIFFindNextTasks)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Takes an exportId, a string of the same kind startExport returns.
        /// </summary>
        public virtual void finishExport(ClientInfo ci, string exportId) {
            IxDataStreamMethodIXServicePortIFFinishExport localMethod = new IxDataStreamMethodIXServicePortIFFinishExport();
            localMethod.ci = ci;
            localMethod.exportId = exportId;
            IxDataStreamMethodIXServicePortIFFinishExport localReturn = ((IxDataStreamMethodIXServicePortIFFinishExport)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Returns the reply's IXServicePortC. Nothing is cached, so every call is a full round
        /// trip.
        /// </summary>
        public virtual IXServicePortC getConstants(ClientInfo ci) {
            IxDataStreamMethodIXServicePortIFGetConstants localMethod = new IxDataStreamMethodIXServicePortIFGetConstants();
            localMethod.ci = ci;
            IxDataStreamMethodIXServicePortIFGetConstants localReturn = ((IxDataStreamMethodIXServicePortIFGetConstants)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Returns a string from the reply for exportId. This class does not parse or check that
        /// string.
        /// </summary>
        public virtual string getExportZipUrl(ClientInfo ci, string exportId) {
            IxDataStreamMethodIXServicePortIFGetExportZipUrl localMethod = new IxDataStreamMethodIXServicePortIFGetExportZipUrl();
            localMethod.ci = ci;
            localMethod.exportId = exportId;
            IxDataStreamMethodIXServicePortIFGetExportZipUrl localReturn = ((IxDataStreamMethodIXServicePortIFGetExportZipUrl)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Same shape as getExportZipUrl but keyed by importId, a string of the same kind
        /// startImport returns.
        /// </summary>
        public virtual string getImportZipUrl(ClientInfo ci, string importId) {
            IxDataStreamMethodIXServicePortIFGetImportZipUrl localMethod = new IxDataStreamMethodIXServicePortIFGetImportZipUrl();
            localMethod.ci = ci;
            localMethod.importId = importId;
            IxDataStreamMethodIXServicePortIFGetImportZipUrl localReturn = ((IxDataStreamMethodIXServicePortIFGetImportZipUrl)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Returns the reply's ServerInfo. setServerInfo sends the same type back.
        /// </summary>
        public virtual ServerInfo getServerInfo(ClientInfo ci) {
            IxDataStreamMethodIXServicePortIFGetServerInfo localMethod = new IxDataStreamMethodIXServicePortIFGetServerInfo();
            localMethod.ci = ci;
            IxDataStreamMethodIXServicePortIFGetServerInfo localReturn = ((IxDataStreamMethodIXServicePortIFGetServerInfo)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends a ServerInfo object with no lock selector. The call is void.
        /// </summary>
        public virtual void setServerInfo(ClientInfo ci, ServerInfo serverInfo) {
            IxDataStreamMethodIXServicePortIFSetServerInfo localMethod = new IxDataStreamMethodIXServicePortIFSetServerInfo();
            localMethod.ci = ci;
            localMethod.serverInfo = serverInfo;
            IxDataStreamMethodIXServicePortIFSetServerInfo localReturn = ((IxDataStreamMethodIXServicePortIFSetServerInfo)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Returns a ServerInfoDM from the reply. This is a separate request type from
        /// getServerInfo.
        /// </summary>
        public virtual ServerInfoDM getServerInfoDM(ClientInfo ci) {
            IxDataStreamMethodIXServicePortIFGetServerInfoDM localMethod = new IxDataStreamMethodIXServicePortIFGetServerInfoDM();
            localMethod.ci = ci;
            IxDataStreamMethodIXServicePortIFGetServerInfoDM localReturn = ((IxDataStreamMethodIXServicePortIFGetServerInfoDM)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends a ServerInfoDM with no lock selector. Its parameter is named serverInfo, like
        /// setServerInfo's, so only the argument type tells the two calls apart.
        /// </summary>
        public virtual void setServerInfoDM(ClientInfo ci, ServerInfoDM serverInfo) {
            IxDataStreamMethodIXServicePortIFSetServerInfoDM localMethod = new IxDataStreamMethodIXServicePortIFSetServerInfoDM();
            localMethod.ci = ci;
            localMethod.serverInfo = serverInfo;
            IxDataStreamMethodIXServicePortIFSetServerInfoDM localReturn = ((IxDataStreamMethodIXServicePortIFSetServerInfoDM)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Returns the reply's SessionOptions. setSessionOptions sends the same type.
        /// </summary>
        public virtual SessionOptions getSessionOptions(ClientInfo ci) {
            IxDataStreamMethodIXServicePortIFGetSessionOptions localMethod = new IxDataStreamMethodIXServicePortIFGetSessionOptions();
            localMethod.ci = ci;
            IxDataStreamMethodIXServicePortIFGetSessionOptions localReturn = ((IxDataStreamMethodIXServicePortIFGetSessionOptions)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Takes the same ids and checkoutUsersZ as checkoutUsers but no lockZ, and returns
        /// UserName entries.
        /// </summary>
        public virtual UserName[] getUserNames(ClientInfo ci, string[] ids, CheckoutUsersZ checkoutUsersZ) {
            IxDataStreamMethodIXServicePortIFGetUserNames localMethod = new IxDataStreamMethodIXServicePortIFGetUserNames();
            localMethod.ci = ci;
            localMethod.ids = ids;
            localMethod.checkoutUsersZ = checkoutUsersZ;
            IxDataStreamMethodIXServicePortIFGetUserNames localReturn = ((IxDataStreamMethodIXServicePortIFGetUserNames)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// fileData is stored on the request as the same array reference; this method does not copy
        /// or inspect it. Returns an int from the reply.
        /// </summary>
        public virtual int importWorkFlow(ClientInfo ci, string flowName, byte[] fileData) {
            IxDataStreamMethodIXServicePortIFImportWorkFlow localMethod = new IxDataStreamMethodIXServicePortIFImportWorkFlow();
            localMethod.ci = ci;
            localMethod.flowName = flowName;
            localMethod.fileData = fileData;
            IxDataStreamMethodIXServicePortIFImportWorkFlow localReturn = ((IxDataStreamMethodIXServicePortIFImportWorkFlow)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends one fromId, an array of toIds and linkZ. unlinkSords takes the identical argument
        /// list, so a wrong method choice at a call site compiles unnoticed.
        /// </summary>
        public virtual void linkSords(ClientInfo ci, string fromId, string[] toIds, LinkSordZ linkZ) {
            IxDataStreamMethodIXServicePortIFLinkSords localMethod = new IxDataStreamMethodIXServicePortIFLinkSords();
            localMethod.ci = ci;
            localMethod.fromId = fromId;
            localMethod.toIds = toIds;
            localMethod.linkZ = linkZ;
            IxDataStreamMethodIXServicePortIFLinkSords localReturn = ((IxDataStreamMethodIXServicePortIFLinkSords)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Sends keyId and returns an int from the reply. This class gives the int no meaning.
        /// </summary>
        public virtual int lockArchive(ClientInfo ci, string keyId) {
            IxDataStreamMethodIXServicePortIFLockArchive localMethod = new IxDataStreamMethodIXServicePortIFLockArchive();
            localMethod.ci = ci;
            localMethod.keyId = keyId;
            IxDataStreamMethodIXServicePortIFLockArchive localReturn = ((IxDataStreamMethodIXServicePortIFLockArchive)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// userPwd is copied onto the request exactly as given; no hashing or encoding is applied
        /// here, so how it travels depends entirely on sr. runAsUser is the last of four adjacent
        /// strings, so their order at call sites needs care.
        /// </summary>
        public virtual LoginResult login(ClientInfo ci, string userName, string userPwd, string clientComputer, string runAsUser) {
            IxDataStreamMethodIXServicePortIFLogin localMethod = new IxDataStreamMethodIXServicePortIFLogin();
            localMethod.ci = ci;
            localMethod.userName = userName;
            localMethod.userPwd = userPwd;
            localMethod.clientComputer = clientComputer;
            localMethod.runAsUser = runAsUser;
            IxDataStreamMethodIXServicePortIFLogin localReturn = ((IxDataStreamMethodIXServicePortIFLogin)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Same argument types as login, but the last string is reportAsUser instead of runAsUser,
        /// and a separate request type is sent.
        /// </summary>
        public virtual LoginResult loginAdmin(ClientInfo ci, string userName, string userPwd, string clientComputer, string reportAsUser) {
            IxDataStreamMethodIXServicePortIFLoginAdmin localMethod = new IxDataStreamMethodIXServicePortIFLoginAdmin();
            localMethod.ci = ci;
            localMethod.userName = userName;
            localMethod.userPwd = userPwd;
            localMethod.clientComputer = clientComputer;
            localMethod.reportAsUser = reportAsUser;
            IxDataStreamMethodIXServicePortIFLoginAdmin localReturn = ((IxDataStreamMethodIXServicePortIFLoginAdmin)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// userId is an int here, unlike the string userName used by login. The certificate string
        /// and clientComputer are forwarded unchanged.
        /// </summary>
        public virtual LoginResult loginObsalinProf(ClientInfo ci, int userId, string certificate, string clientComputer) {
            IxDataStreamMethodIXServicePortIFLoginObsalinProf localMethod = new IxDataStreamMethodIXServicePortIFLoginObsalinProf();
            localMethod.ci = ci;
            localMethod.userId = userId;
            localMethod.certificate = certificate;
            localMethod.clientComputer = clientComputer;
            IxDataStreamMethodIXServicePortIFLoginObsalinProf localReturn = ((IxDataStreamMethodIXServicePortIFLoginObsalinProf)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// The ticket byte array is placed on the request without copying or inspection. Returns
        /// the reply's LoginResult.
        /// </summary>
        public virtual LoginResult loginKerberos(ClientInfo ci, byte[] ticket, string clientComputer) {
            IxDataStreamMethodIXServicePortIFLoginKerberos localMethod = new IxDataStreamMethodIXServicePortIFLoginKerberos();
            localMethod.ci = ci;
            localMethod.ticket = ticket;
            localMethod.clientComputer = clientComputer;
            IxDataStreamMethodIXServicePortIFLoginKerberos localReturn = ((IxDataStreamMethodIXServicePortIFLoginKerberos)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends only ci. sr is left as it is afterwards, so the same instance can still make
        /// calls.
        /// </summary>
        public virtual void logout(ClientInfo ci) {
            IxDataStreamMethodIXServicePortIFLogout localMethod = new IxDataStreamMethodIXServicePortIFLogout();
            localMethod.ci = ci;
            IxDataStreamMethodIXServicePortIFLogout localReturn = ((IxDataStreamMethodIXServicePortIFLogout)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Turning an error string into IXExceptionData itself needs a round trip. If this call
        /// fails, the caller gets yet another IOException whose message is the new error text.
        /// </summary>
        public virtual IXExceptionData parseException(ClientInfo ci, string exceptionString) {
            IxDataStreamMethodIXServicePortIFParseException localMethod = new IxDataStreamMethodIXServicePortIFParseException();
            localMethod.ci = ci;
            localMethod.exceptionString = exceptionString;
            IxDataStreamMethodIXServicePortIFParseException localReturn = ((IxDataStreamMethodIXServicePortIFParseException)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends a searchId with procInfo and returns a JobState. The ProcessInfo type is shared
        /// with processTrees.
        /// </summary>
        public virtual JobState processFindResult(ClientInfo ci, string searchId, ProcessInfo procInfo) {
            IxDataStreamMethodIXServicePortIFProcessFindResult localMethod = new IxDataStreamMethodIXServicePortIFProcessFindResult();
            localMethod.ci = ci;
            localMethod.searchId = searchId;
            localMethod.procInfo = procInfo;
            IxDataStreamMethodIXServicePortIFProcessFindResult localReturn = ((IxDataStreamMethodIXServicePortIFProcessFindResult)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Same ProcessInfo as processFindResult, but the target comes from navigationInfo instead
        /// of a searchId.
        /// </summary>
        public virtual JobState processTrees(ClientInfo ci, NavigationInfo navigationInfo, ProcessInfo procInfo) {
            IxDataStreamMethodIXServicePortIFProcessTrees localMethod = new IxDataStreamMethodIXServicePortIFProcessTrees();
            localMethod.ci = ci;
            localMethod.navigationInfo = navigationInfo;
            localMethod.procInfo = procInfo;
            IxDataStreamMethodIXServicePortIFProcessTrees localReturn = ((IxDataStreamMethodIXServicePortIFProcessTrees)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Selects one job by jobGuid and forwards the same three bools, in the same order, as
        /// collectJobStates. Returns a single JobState.
        /// </summary>
        public virtual JobState queryJobState(ClientInfo ci, string jobGuid, bool activeJobs, bool finishedJobs, bool fullInfo) {
            IxDataStreamMethodIXServicePortIFQueryJobState localMethod = new IxDataStreamMethodIXServicePortIFQueryJobState();
            localMethod.ci = ci;
            localMethod.jobGuid = jobGuid;
            localMethod.activeJobs = activeJobs;
            localMethod.finishedJobs = finishedJobs;
            localMethod.fullInfo = fullInfo;
            IxDataStreamMethodIXServicePortIFQueryJobState localReturn = ((IxDataStreamMethodIXServicePortIFQueryJobState)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends three string ids in the order oldParentId, newParentId, objId, followed by
        /// manSortIdx. Because all three ids are strings, misordering them compiles and is not
        /// detected here.
        /// </summary>
        public virtual void refSord(ClientInfo ci, string oldParentId, string newParentId, string objId, int manSortIdx) {
            IxDataStreamMethodIXServicePortIFRefSord localMethod = new IxDataStreamMethodIXServicePortIFRefSord();
            localMethod.ci = ci;
            localMethod.oldParentId = oldParentId;
            localMethod.newParentId = newParentId;
            localMethod.objId = objId;
            localMethod.manSortIdx = manSortIdx;
            IxDataStreamMethodIXServicePortIFRefSord localReturn = ((IxDataStreamMethodIXServicePortIFRefSord)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Sends objId and restoreOptions and returns the reply's bool. A false result is not
        /// converted into an exception.
        /// </summary>
        public virtual bool restoreSord(ClientInfo ci, string objId, RestoreOptions restoreOptions) {
            IxDataStreamMethodIXServicePortIFRestoreSord localMethod = new IxDataStreamMethodIXServicePortIFRestoreSord();
            localMethod.ci = ci;
            localMethod.objId = objId;
            localMethod.restoreOptions = restoreOptions;
            IxDataStreamMethodIXServicePortIFRestoreSord localReturn = ((IxDataStreamMethodIXServicePortIFRestoreSord)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends a SessionOptions object and returns nothing. The new options are not echoed back,
        /// so confirming them takes a later getSessionOptions call.
        /// </summary>
        public virtual void setSessionOptions(ClientInfo ci, SessionOptions opts) {
            IxDataStreamMethodIXServicePortIFSetSessionOptions localMethod = new IxDataStreamMethodIXServicePortIFSetSessionOptions();
            localMethod.ci = ci;
            localMethod.opts = opts;
            IxDataStreamMethodIXServicePortIFSetSessionOptions localReturn = ((IxDataStreamMethodIXServicePortIFSetSessionOptions)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Has the longest argument list in the class, with long runs of adjacent strings and two
        /// adjacent bools (forValidation, serialFlow). Any misordering compiles and is forwarded
        /// unchecked. Returns an int from the reply.
        /// </summary>
        public virtual int startAdHocWorkFlow(ClientInfo ci, string name, string objId, string[] arrUserIds, string nodeName, bool forValidation, bool serialFlow, string cancelUserId, string cancelMessage, string finishedUserId, string finishedMessage, string finishedScript) {
            IxDataStreamMethodIXServicePortIFStartAdHocWorkFlow localMethod = new IxDataStreamMethodIXServicePortIFStartAdHocWorkFlow();
            localMethod.ci = ci;
            localMethod.name = name;
            localMethod.objId = objId;
            localMethod.arrUserIds = arrUserIds;
            localMethod.nodeName = nodeName;
            localMethod.forValidation = forValidation;
            localMethod.serialFlow = serialFlow;
            localMethod.cancelUserId = cancelUserId;
            localMethod.cancelMessage = cancelMessage;
            localMethod.finishedUserId = finishedUserId;
            localMethod.finishedMessage = finishedMessage;
            localMethod.finishedScript = finishedScript;
            IxDataStreamMethodIXServicePortIFStartAdHocWorkFlow localReturn = ((IxDataStreamMethodIXServicePortIFStartAdHocWorkFlow)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// options is a long forwarded as a raw value with no flag interpretation here. Returns the
        /// string that finishExport and getExportZipUrl later take as exportId.
        /// </summary>
        public virtual string startExport(ClientInfo ci, string[] topLevelIDs, long options) {
            IxDataStreamMethodIXServicePortIFStartExport localMethod = new IxDataStreamMethodIXServicePortIFStartExport();
            localMethod.ci = ci;
            localMethod.topLevelIDs = topLevelIDs;
            localMethod.options = options;
            IxDataStreamMethodIXServicePortIFStartExport localReturn = ((IxDataStreamMethodIXServicePortIFStartExport)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// guidMethod is an int and options a long, both forwarded raw. Returns a string of the
        /// kind getImportZipUrl takes as importId.
        /// </summary>
        public virtual string startImport(ClientInfo ci, string filingPath, int guidMethod, long options) {
            IxDataStreamMethodIXServicePortIFStartImport localMethod = new IxDataStreamMethodIXServicePortIFStartImport();
            localMethod.ci = ci;
            localMethod.filingPath = filingPath;
            localMethod.guidMethod = guidMethod;
            localMethod.options = options;
            IxDataStreamMethodIXServicePortIFStartImport localReturn = ((IxDataStreamMethodIXServicePortIFStartImport)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// templFlowId, flowName and objId are three adjacent strings. Returns an int from the
        /// reply.
        /// </summary>
        public virtual int startWorkFlow(ClientInfo ci, string templFlowId, string flowName, string objId) {
            IxDataStreamMethodIXServicePortIFStartWorkFlow localMethod = new IxDataStreamMethodIXServicePortIFStartWorkFlow();
            localMethod.ci = ci;
            localMethod.templFlowId = templFlowId;
            localMethod.flowName = flowName;
            localMethod.objId = objId;
            IxDataStreamMethodIXServicePortIFStartWorkFlow localReturn = ((IxDataStreamMethodIXServicePortIFStartWorkFlow)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// nFlags is a raw int, forwarded with no interpretation. nFlowId and nNodeId are ints
        /// here, while terminateWorkFlow takes a string flowId.
        /// </summary>
        public virtual void takeWorkFlowNode(ClientInfo ci, int nFlowId, int nNodeId, string sUserId, int nFlags, LockZ lockZ) {
            IxDataStreamMethodIXServicePortIFTakeWorkFlowNode localMethod = new IxDataStreamMethodIXServicePortIFTakeWorkFlowNode();
            localMethod.ci = ci;
            localMethod.nFlowId = nFlowId;
            localMethod.nNodeId = nNodeId;
            localMethod.sUserId = sUserId;
            localMethod.nFlags = nFlags;
            localMethod.lockZ = lockZ;
            IxDataStreamMethodIXServicePortIFTakeWorkFlowNode localReturn = ((IxDataStreamMethodIXServicePortIFTakeWorkFlowNode)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Takes flowId as a string, unlike the int nFlowId of beginEditWorkFlowNode and
        /// takeWorkFlowNode. Returns an int from the reply.
        /// </summary>
        public virtual int terminateWorkFlow(ClientInfo ci, string flowId, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFTerminateWorkFlow localMethod = new IxDataStreamMethodIXServicePortIFTerminateWorkFlow();
            localMethod.ci = ci;
            localMethod.flowId = flowId;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFTerminateWorkFlow localReturn = ((IxDataStreamMethodIXServicePortIFTerminateWorkFlow)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// All node details travel inside the delegateNodeInfo object; only it and lockZ are sent
        /// besides ci.
        /// </summary>
        public virtual void delegateWorkFlowNode(ClientInfo ci, WFDelegateNodeInfo delegateNodeInfo, LockZ lockZ) {
            IxDataStreamMethodIXServicePortIFDelegateWorkFlowNode localMethod = new IxDataStreamMethodIXServicePortIFDelegateWorkFlowNode();
            localMethod.ci = ci;
            localMethod.delegateNodeInfo = delegateNodeInfo;
            localMethod.lockZ = lockZ;
            IxDataStreamMethodIXServicePortIFDelegateWorkFlowNode localReturn = ((IxDataStreamMethodIXServicePortIFDelegateWorkFlowNode)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// flowId is a string and nodeId an int. userDelayDateIso is a date carried as a string and
        /// is not parsed here.
        /// </summary>
        public virtual void deferWorkFlowNode(ClientInfo ci, string flowId, int nodeId, string userDelayDateIso, LockZ lockZ) {
            IxDataStreamMethodIXServicePortIFDeferWorkFlowNode localMethod = new IxDataStreamMethodIXServicePortIFDeferWorkFlowNode();
            localMethod.ci = ci;
            localMethod.flowId = flowId;
            localMethod.nodeId = nodeId;
            localMethod.userDelayDateIso = userDelayDateIso;
            localMethod.lockZ = lockZ;
            IxDataStreamMethodIXServicePortIFDeferWorkFlowNode localReturn = ((IxDataStreamMethodIXServicePortIFDeferWorkFlowNode)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        public virtual string[] testAdapter(ClientInfo ci, string fn, string[] @params) {
            IxDataStreamMethodIXServicePortIFTestAdapter localMethod = new IxDataStreamMethodIXServicePortIFTestAdapter();
            localMethod.ci = ci;
            localMethod.fn = fn;
            localMethod.@params = @params;
            IxDataStreamMethodIXServicePortIFTestAdapter localReturn = ((IxDataStreamMethodIXServicePortIFTestAdapter)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Takes the same argument list as linkSords and differs only in the request type that is
        /// built.
        /// </summary>
        public virtual void unlinkSords(ClientInfo ci, string fromId, string[] toIds, LinkSordZ linkZ) {
            IxDataStreamMethodIXServicePortIFUnlinkSords localMethod = new IxDataStreamMethodIXServicePortIFUnlinkSords();
            localMethod.ci = ci;
            localMethod.fromId = fromId;
            localMethod.toIds = toIds;
            localMethod.linkZ = linkZ;
            IxDataStreamMethodIXServicePortIFUnlinkSords localReturn = ((IxDataStreamMethodIXServicePortIFUnlinkSords)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Selects by string ids with lockZ and returns the reply's CryptInfo array.
        /// </summary>
        public virtual CryptInfo[] checkoutCryptInfos(ClientInfo ci, string[] ids, LockZ lockZ) {
            IxDataStreamMethodIXServicePortIFCheckoutCryptInfos localMethod = new IxDataStreamMethodIXServicePortIFCheckoutCryptInfos();
            localMethod.ci = ci;
            localMethod.ids = ids;
            localMethod.lockZ = lockZ;
            IxDataStreamMethodIXServicePortIFCheckoutCryptInfos localReturn = ((IxDataStreamMethodIXServicePortIFCheckoutCryptInfos)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends cryptInfos with unlockZ. The call is void.
        /// </summary>
        public virtual void checkinCryptInfos(ClientInfo ci, CryptInfo[] cryptInfos, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFCheckinCryptInfos localMethod = new IxDataStreamMethodIXServicePortIFCheckinCryptInfos();
            localMethod.ci = ci;
            localMethod.cryptInfos = cryptInfos;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFCheckinCryptInfos localReturn = ((IxDataStreamMethodIXServicePortIFCheckinCryptInfos)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// The pwd string is copied onto the request as given, with encryptionSet; no
        /// transformation happens in this class.
        /// </summary>
        public virtual void provideCryptPassword(ClientInfo ci, string encryptionSet, string pwd) {
            IxDataStreamMethodIXServicePortIFProvideCryptPassword localMethod = new IxDataStreamMethodIXServicePortIFProvideCryptPassword();
            localMethod.ci = ci;
            localMethod.encryptionSet = encryptionSet;
            localMethod.pwd = pwd;
            IxDataStreamMethodIXServicePortIFProvideCryptPassword localReturn = ((IxDataStreamMethodIXServicePortIFProvideCryptPassword)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// flags is a raw int forwarded without interpretation. The call is void.
        /// </summary>
        public virtual void invalidateCache(ClientInfo ci, int flags) {
            IxDataStreamMethodIXServicePortIFInvalidateCache localMethod = new IxDataStreamMethodIXServicePortIFInvalidateCache();
            localMethod.ci = ci;
            localMethod.flags = flags;
            IxDataStreamMethodIXServicePortIFInvalidateCache localReturn = ((IxDataStreamMethodIXServicePortIFInvalidateCache)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Opens a search with findInfo and max and returns the reply's FindResult.
        /// </summary>
        public virtual FindResult findFirstTranslateTerms(ClientInfo ci, FindTranslateTermInfo findInfo, int max) {
            IxDataStreamMethodIXServicePortIFFindFirstTranslateTerms localMethod = new IxDataStreamMethodIXServicePortIFFindFirstTranslateTerms();
            localMethod.ci = ci;
            localMethod.findInfo = findInfo;
            localMethod.max = max;
            IxDataStreamMethodIXServicePortIFFindFirstTranslateTerms localReturn = ((IxDataStreamMethodIXServicePortIFFindFirstTranslateTerms)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Pages by searchId, idx and max with no selector object.
        /// </summary>
        public virtual FindResult findNextTranslateTerms(ClientInfo ci, string searchId, int idx, int max) {
            IxDataStreamMethodIXServicePortIFFindNextTranslateTerms localMethod = new IxDataStreamMethodIXServicePortIFFindNextTranslateTerms();
            localMethod.ci = ci;
            localMethod.searchId = searchId;
            localMethod.idx = idx;
            localMethod.max = max;
            IxDataStreamMethodIXServicePortIFFindNextTranslateTerms localReturn = ((IxDataStreamMethodIXServicePortIFFindNextTranslateTerms)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Selects by string termIds with lockZ and returns TranslateTerm entries.
        /// </summary>
        public virtual TranslateTerm[] checkoutTranslateTerms(ClientInfo ci, string[] termIds, LockZ lockZ) {
            IxDataStreamMethodIXServicePortIFCheckoutTranslateTerms localMethod = new IxDataStreamMethodIXServicePortIFCheckoutTranslateTerms();
            localMethod.ci = ci;
            localMethod.termIds = termIds;
            localMethod.lockZ = lockZ;
            IxDataStreamMethodIXServicePortIFCheckoutTranslateTerms localReturn = ((IxDataStreamMethodIXServicePortIFCheckoutTranslateTerms)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Returns a string array from the reply, unlike most checkin calls here, which return int
        /// arrays or nothing.
        /// </summary>
        public virtual string[] checkinTranslateTerms(ClientInfo ci, TranslateTerm[] tterms, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFCheckinTranslateTerms localMethod = new IxDataStreamMethodIXServicePortIFCheckinTranslateTerms();
            localMethod.ci = ci;
            localMethod.tterms = tterms;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFCheckinTranslateTerms localReturn = ((IxDataStreamMethodIXServicePortIFCheckinTranslateTerms)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Deletes by string termIds, the same kind checkoutTranslateTerms takes, with unlockZ.
        /// </summary>
        public virtual void deleteTranslateTerms(ClientInfo ci, string[] termIds, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFDeleteTranslateTerms localMethod = new IxDataStreamMethodIXServicePortIFDeleteTranslateTerms();
            localMethod.ci = ci;
            localMethod.termIds = termIds;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFDeleteTranslateTerms localReturn = ((IxDataStreamMethodIXServicePortIFDeleteTranslateTerms)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Sends flowId and the onlyDeleted flag and returns the reply's WFVersion array.
        /// </summary>
        public virtual WFVersion[] getWorkflowTemplateVersions(ClientInfo ci, string flowId, bool onlyDeleted) {
            IxDataStreamMethodIXServicePortIFGetWorkflowTemplateVersions localMethod = new IxDataStreamMethodIXServicePortIFGetWorkflowTemplateVersions();
            localMethod.ci = ci;
            localMethod.flowId = flowId;
            localMethod.onlyDeleted = onlyDeleted;
            IxDataStreamMethodIXServicePortIFGetWorkflowTemplateVersions localReturn = ((IxDataStreamMethodIXServicePortIFGetWorkflowTemplateVersions)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Selects by flowId and versionId, two adjacent strings, with wfZ and lockZ. Returns the
        /// reply's WFDiagram.
        /// </summary>
        public virtual WFDiagram checkoutWorkflowTemplate(ClientInfo ci, string flowId, string versionId, WFDiagramZ wfZ, LockZ lockZ) {
            IxDataStreamMethodIXServicePortIFCheckoutWorkflowTemplate localMethod = new IxDataStreamMethodIXServicePortIFCheckoutWorkflowTemplate();
            localMethod.ci = ci;
            localMethod.flowId = flowId;
            localMethod.versionId = versionId;
            localMethod.wfZ = wfZ;
            localMethod.lockZ = lockZ;
            IxDataStreamMethodIXServicePortIFCheckoutWorkflowTemplate localReturn = ((IxDataStreamMethodIXServicePortIFCheckoutWorkflowTemplate)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Returns an int array, whereas checkinWorkFlow returns one int for the same argument
        /// types.
        /// </summary>
        public virtual int[] checkinWorkflowTemplate(ClientInfo ci, WFDiagram wf, WFDiagramZ wfZ, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFCheckinWorkflowTemplate localMethod = new IxDataStreamMethodIXServicePortIFCheckinWorkflowTemplate();
            localMethod.ci = ci;
            localMethod.wf = wf;
            localMethod.wfZ = wfZ;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFCheckinWorkflowTemplate localReturn = ((IxDataStreamMethodIXServicePortIFCheckinWorkflowTemplate)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// flowId and versionId are adjacent strings, as in checkoutWorkflowTemplate. The call is
        /// void.
        /// </summary>
        public virtual void deleteWorkflowTemplate(ClientInfo ci, string flowId, string versionId, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFDeleteWorkflowTemplate localMethod = new IxDataStreamMethodIXServicePortIFDeleteWorkflowTemplate();
            localMethod.ci = ci;
            localMethod.flowId = flowId;
            localMethod.versionId = versionId;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFDeleteWorkflowTemplate localReturn = ((IxDataStreamMethodIXServicePortIFDeleteWorkflowTemplate)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Scopes the lookup by userId plus the ids array, with ntemplZ and lockZ.
        /// </summary>
        public virtual NoteTemplate[] checkoutNoteTemplates(ClientInfo ci, string userId, string[] ids, NoteTemplateZ ntemplZ, LockZ lockZ) {
            IxDataStreamMethodIXServicePortIFCheckoutNoteTemplates localMethod = new IxDataStreamMethodIXServicePortIFCheckoutNoteTemplates();
            localMethod.ci = ci;
            localMethod.userId = userId;
            localMethod.ids = ids;
            localMethod.ntemplZ = ntemplZ;
            localMethod.lockZ = lockZ;
            IxDataStreamMethodIXServicePortIFCheckoutNoteTemplates localReturn = ((IxDataStreamMethodIXServicePortIFCheckoutNoteTemplates)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends only userId and returns the reply's NoteTemplate.
        /// </summary>
        public virtual NoteTemplate createNoteTemplate(ClientInfo ci, string userId) {
            IxDataStreamMethodIXServicePortIFCreateNoteTemplate localMethod = new IxDataStreamMethodIXServicePortIFCreateNoteTemplate();
            localMethod.ci = ci;
            localMethod.userId = userId;
            IxDataStreamMethodIXServicePortIFCreateNoteTemplate localReturn = ((IxDataStreamMethodIXServicePortIFCreateNoteTemplate)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends userId and ids with unlockZ. userId comes first, matching checkoutNoteTemplates.
        /// </summary>
        public virtual void deleteNoteTemplates(ClientInfo ci, string userId, string[] ids, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFDeleteNoteTemplates localMethod = new IxDataStreamMethodIXServicePortIFDeleteNoteTemplates();
            localMethod.ci = ci;
            localMethod.userId = userId;
            localMethod.ids = ids;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFDeleteNoteTemplates localReturn = ((IxDataStreamMethodIXServicePortIFDeleteNoteTemplates)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Sends noteTemplates with ntemplZ and unlockZ and returns the reply's int array.
        /// </summary>
        public virtual int[] checkinNoteTemplates(ClientInfo ci, NoteTemplate[] noteTemplates, NoteTemplateZ ntemplZ, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFCheckinNoteTemplates localMethod = new IxDataStreamMethodIXServicePortIFCheckinNoteTemplates();
            localMethod.ci = ci;
            localMethod.noteTemplates = noteTemplates;
            localMethod.ntemplZ = ntemplZ;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFCheckinNoteTemplates localReturn = ((IxDataStreamMethodIXServicePortIFCheckinNoteTemplates)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends only ci and returns nothing; success is signalled by the absence of an
        /// IOException.
        /// </summary>
        public virtual void reload(ClientInfo ci) {
            IxDataStreamMethodIXServicePortIFReload localMethod = new IxDataStreamMethodIXServicePortIFReload();
            localMethod.ci = ci;
            IxDataStreamMethodIXServicePortIFReload localReturn = ((IxDataStreamMethodIXServicePortIFReload)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Deletes by one kwid rather than an array, unlike deleteKeywords.
        /// </summary>
        public virtual void deleteKeywordList(ClientInfo ci, string kwid, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFDeleteKeywordList localMethod = new IxDataStreamMethodIXServicePortIFDeleteKeywordList();
            localMethod.ci = ci;
            localMethod.kwid = kwid;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFDeleteKeywordList localReturn = ((IxDataStreamMethodIXServicePortIFDeleteKeywordList)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Selects by one kwid with keywordZ, max and lockZ, mirroring checkoutKeywords but
        /// returning one KeywordList. max is forwarded without a bounds check.
        /// </summary>
        public virtual KeywordList checkoutKeywordList(ClientInfo ci, string kwid, KeywordZ keywordZ, int max, LockZ lockZ) {
            IxDataStreamMethodIXServicePortIFCheckoutKeywordList localMethod = new IxDataStreamMethodIXServicePortIFCheckoutKeywordList();
            localMethod.ci = ci;
            localMethod.kwid = kwid;
            localMethod.keywordZ = keywordZ;
            localMethod.max = max;
            localMethod.lockZ = lockZ;
            IxDataStreamMethodIXServicePortIFCheckoutKeywordList localReturn = ((IxDataStreamMethodIXServicePortIFCheckoutKeywordList)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends one KeywordList, the type checkoutKeywordList returns, with unlockZ.
        /// </summary>
        public virtual void checkinKeywordList(ClientInfo ci, KeywordList kwList, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFCheckinKeywordList localMethod = new IxDataStreamMethodIXServicePortIFCheckinKeywordList();
            localMethod.ci = ci;
            localMethod.kwList = kwList;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFCheckinKeywordList localReturn = ((IxDataStreamMethodIXServicePortIFCheckinKeywordList)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// lhs and rhs are both AclItem arrays, so swapping them compiles. They are forwarded in
        /// the order given together with options, and the reply's CombineAclResult is returned.
        /// </summary>
        public virtual CombineAclResult combineAcl(ClientInfo ci, AclItem[] lhs, AclItem[] rhs, CombineAclOptions options) {
            IxDataStreamMethodIXServicePortIFCombineAcl localMethod = new IxDataStreamMethodIXServicePortIFCombineAcl();
            localMethod.ci = ci;
            localMethod.lhs = lhs;
            localMethod.rhs = rhs;
            localMethod.options = options;
            IxDataStreamMethodIXServicePortIFCombineAcl localReturn = ((IxDataStreamMethodIXServicePortIFCombineAcl)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Converts in the direction FileData to EditInfo; getESWFromEditInfo goes the other way
        /// with the same eswOptions type. Neither step is done locally.
        /// </summary>
        public virtual EditInfo[] getEditInfoFromESW(ClientInfo ci, FileData[] fileDatas, EditInfoEswOptions eswOptions) {
            IxDataStreamMethodIXServicePortIFGetEditInfoFromESW localMethod = new IxDataStreamMethodIXServicePortIFGetEditInfoFromESW();
            localMethod.ci = ci;
            localMethod.fileDatas = fileDatas;
            localMethod.eswOptions = eswOptions;
            IxDataStreamMethodIXServicePortIFGetEditInfoFromESW localReturn = ((IxDataStreamMethodIXServicePortIFGetEditInfoFromESW)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Reverse of getEditInfoFromESW: EditInfo entries go out and FileData entries come back
        /// from the reply.
        /// </summary>
        public virtual FileData[] getESWFromEditInfo(ClientInfo ci, EditInfo[] editInfos, EditInfoEswOptions eswOptions) {
            IxDataStreamMethodIXServicePortIFGetESWFromEditInfo localMethod = new IxDataStreamMethodIXServicePortIFGetESWFromEditInfo();
            localMethod.ci = ci;
            localMethod.editInfos = editInfos;
            localMethod.eswOptions = eswOptions;
            IxDataStreamMethodIXServicePortIFGetESWFromEditInfo localReturn = ((IxDataStreamMethodIXServicePortIFGetESWFromEditInfo)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// options is a raw int forwarded without interpretation. Returns a LoginResult, the same
        /// type as the login calls.
        /// </summary>
        public virtual LoginResult getSessionFromTicket(ClientInfo ci, int options) {
            IxDataStreamMethodIXServicePortIFGetSessionFromTicket localMethod = new IxDataStreamMethodIXServicePortIFGetSessionFromTicket();
            localMethod.ci = ci;
            localMethod.options = options;
            IxDataStreamMethodIXServicePortIFGetSessionFromTicket localReturn = ((IxDataStreamMethodIXServicePortIFGetSessionFromTicket)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        public virtual ExecuteScriptResult executeScript(ClientInfo ci, ExecuteScriptParams @params) {
            IxDataStreamMethodIXServicePortIFExecuteScript localMethod = new IxDataStreamMethodIXServicePortIFExecuteScript();
            localMethod.ci = ci;
            localMethod.@params = @params;
            IxDataStreamMethodIXServicePortIFExecuteScript localReturn = ((IxDataStreamMethodIXServicePortIFExecuteScript)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends wfExportOptions and returns the reply's FileData.
        /// </summary>
        public virtual FileData exportWorkflow(ClientInfo ci, WorkflowExportOptions wfExportOptions) {
            IxDataStreamMethodIXServicePortIFExportWorkflow localMethod = new IxDataStreamMethodIXServicePortIFExportWorkflow();
            localMethod.ci = ci;
            localMethod.wfExportOptions = wfExportOptions;
            IxDataStreamMethodIXServicePortIFExportWorkflow localReturn = ((IxDataStreamMethodIXServicePortIFExportWorkflow)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// okeyName is a plain string and opts the options object. Returns the reply's
        /// ValuesOfObjKey.
        /// </summary>
        public virtual ValuesOfObjKey getDistinctValuesOfObjKey(ClientInfo ci, string okeyName, ValuesOfObjKeyOptions opts) {
            IxDataStreamMethodIXServicePortIFGetDistinctValuesOfObjKey localMethod = new IxDataStreamMethodIXServicePortIFGetDistinctValuesOfObjKey();
            localMethod.ci = ci;
            localMethod.okeyName = okeyName;
            localMethod.opts = opts;
            IxDataStreamMethodIXServicePortIFGetDistinctValuesOfObjKey localReturn = ((IxDataStreamMethodIXServicePortIFGetDistinctValuesOfObjKey)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// opts is a raw long forwarded without interpretation. Returns ArchiveStatistics from the
        /// reply.
        /// </summary>
        public virtual ArchiveStatistics getArchiveStatistics(ClientInfo ci, long opts) {
            IxDataStreamMethodIXServicePortIFGetArchiveStatistics localMethod = new IxDataStreamMethodIXServicePortIFGetArchiveStatistics();
            localMethod.ci = ci;
            localMethod.opts = opts;
            IxDataStreamMethodIXServicePortIFGetArchiveStatistics localReturn = ((IxDataStreamMethodIXServicePortIFGetArchiveStatistics)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends only ci and returns the reply's MapDomain array.
        /// </summary>
        public virtual MapDomain[] collectMapDomains(ClientInfo ci) {
            IxDataStreamMethodIXServicePortIFCollectMapDomains localMethod = new IxDataStreamMethodIXServicePortIFCollectMapDomains();
            localMethod.ci = ci;
            IxDataStreamMethodIXServicePortIFCollectMapDomains localReturn = ((IxDataStreamMethodIXServicePortIFCollectMapDomains)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends one MapDomain with unlockZ. The call is void.
        /// </summary>
        public virtual void checkinMapDomain(ClientInfo ci, MapDomain mapDomain, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFCheckinMapDomain localMethod = new IxDataStreamMethodIXServicePortIFCheckinMapDomain();
            localMethod.ci = ci;
            localMethod.mapDomain = mapDomain;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFCheckinMapDomain localReturn = ((IxDataStreamMethodIXServicePortIFCheckinMapDomain)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Selects by domainName with lockZ and returns one MapDomain.
        /// </summary>
        public virtual MapDomain checkoutMapDomain(ClientInfo ci, string domainName, LockZ lockZ) {
            IxDataStreamMethodIXServicePortIFCheckoutMapDomain localMethod = new IxDataStreamMethodIXServicePortIFCheckoutMapDomain();
            localMethod.ci = ci;
            localMethod.domainName = domainName;
            localMethod.lockZ = lockZ;
            IxDataStreamMethodIXServicePortIFCheckoutMapDomain localReturn = ((IxDataStreamMethodIXServicePortIFCheckoutMapDomain)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Deletes by domainName with unlockZ.
        /// </summary>
        public virtual void deleteMapDomain(ClientInfo ci, string domainName, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFDeleteMapDomain localMethod = new IxDataStreamMethodIXServicePortIFDeleteMapDomain();
            localMethod.ci = ci;
            localMethod.domainName = domainName;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFDeleteMapDomain localReturn = ((IxDataStreamMethodIXServicePortIFDeleteMapDomain)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// id is a string while objId is an int in the next position, so the two cannot be swapped
        /// by mistake. The KeyValue array data is forwarded as given.
        /// </summary>
        public virtual void checkinMap(ClientInfo ci, string domainName, string id, int objId, KeyValue[] data, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFCheckinMap localMethod = new IxDataStreamMethodIXServicePortIFCheckinMap();
            localMethod.ci = ci;
            localMethod.domainName = domainName;
            localMethod.id = id;
            localMethod.objId = objId;
            localMethod.data = data;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFCheckinMap localReturn = ((IxDataStreamMethodIXServicePortIFCheckinMap)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Selects by domainName and id, then keyNames, with lockZ, and returns the reply's
        /// MapData.
        /// </summary>
        public virtual MapData checkoutMap(ClientInfo ci, string domainName, string id, string[] keyNames, LockZ lockZ) {
            IxDataStreamMethodIXServicePortIFCheckoutMap localMethod = new IxDataStreamMethodIXServicePortIFCheckoutMap();
            localMethod.ci = ci;
            localMethod.domainName = domainName;
            localMethod.id = id;
            localMethod.keyNames = keyNames;
            localMethod.lockZ = lockZ;
            IxDataStreamMethodIXServicePortIFCheckoutMap localReturn = ((IxDataStreamMethodIXServicePortIFCheckoutMap)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Same selectors as checkoutMap but with unlockZ. The call is void.
        /// </summary>
        public virtual void deleteMap(ClientInfo ci, string domainName, string id, string[] keyNames, LockZ unlockZ) {
            IxDataStreamMethodIXServicePortIFDeleteMap localMethod = new IxDataStreamMethodIXServicePortIFDeleteMap();
            localMethod.ci = ci;
            localMethod.domainName = domainName;
            localMethod.id = id;
            localMethod.keyNames = keyNames;
            localMethod.unlockZ = unlockZ;
            IxDataStreamMethodIXServicePortIFDeleteMap localReturn = ((IxDataStreamMethodIXServicePortIFDeleteMap)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Reuses a FindInfo query and adds a field name and max. Returns ContextTerm entries from
        /// the reply.
        /// </summary>
        public virtual ContextTerm[] getContextTerms(ClientInfo ci, FindInfo findInfo, string field, int max) {
            IxDataStreamMethodIXServicePortIFGetContextTerms localMethod = new IxDataStreamMethodIXServicePortIFGetContextTerms();
            localMethod.ci = ci;
            localMethod.findInfo = findInfo;
            localMethod.field = field;
            localMethod.max = max;
            IxDataStreamMethodIXServicePortIFGetContextTerms localReturn = ((IxDataStreamMethodIXServicePortIFGetContextTerms)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// param and the result are both Any values, passed through without inspection, so this
        /// method imposes no shape on either.
        /// </summary>
        public virtual Any executeRegisteredFunction(ClientInfo ci, string functionName, Any param) {
            IxDataStreamMethodIXServicePortIFExecuteRegisteredFunction localMethod = new IxDataStreamMethodIXServicePortIFExecuteRegisteredFunction();
            localMethod.ci = ci;
            localMethod.functionName = functionName;
            localMethod.param = param;
            IxDataStreamMethodIXServicePortIFExecuteRegisteredFunction localReturn = ((IxDataStreamMethodIXServicePortIFExecuteRegisteredFunction)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// termType is a raw int forwarded with the FindInfo. Returns a string array from the
        /// reply.
        /// </summary>
        public virtual string[] getSearchTerms(ClientInfo ci, FindInfo findInfo, int termType) {
            IxDataStreamMethodIXServicePortIFGetSearchTerms localMethod = new IxDataStreamMethodIXServicePortIFGetSearchTerms();
            localMethod.ci = ci;
            localMethod.findInfo = findInfo;
            localMethod.termType = termType;
            IxDataStreamMethodIXServicePortIFGetSearchTerms localReturn = ((IxDataStreamMethodIXServicePortIFGetSearchTerms)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends mode as a raw int and returns an int from the reply. This class gives neither
        /// value a meaning.
        /// </summary>
        public virtual int adminMode(ClientInfo ci, int mode) {
            IxDataStreamMethodIXServicePortIFAdminMode localMethod = new IxDataStreamMethodIXServicePortIFAdminMode();
            localMethod.ci = ci;
            localMethod.mode = mode;
            IxDataStreamMethodIXServicePortIFAdminMode localReturn = ((IxDataStreamMethodIXServicePortIFAdminMode)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends a FulltextConfig for userId and returns another FulltextConfig from the reply. The
        /// argument is not updated in place by this method.
        /// </summary>
        public virtual FulltextConfig configureFulltext(ClientInfo ci, string userId, FulltextConfig opts) {
            IxDataStreamMethodIXServicePortIFConfigureFulltext localMethod = new IxDataStreamMethodIXServicePortIFConfigureFulltext();
            localMethod.ci = ci;
            localMethod.userId = userId;
            localMethod.opts = opts;
            IxDataStreamMethodIXServicePortIFConfigureFulltext localReturn = ((IxDataStreamMethodIXServicePortIFConfigureFulltext)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends msg and returns the reply's NotifyServerResult.
        /// </summary>
        public virtual NotifyServerResult notifyServer(ClientInfo ci, NotifyServerInfo msg) {
            IxDataStreamMethodIXServicePortIFNotifyServer localMethod = new IxDataStreamMethodIXServicePortIFNotifyServer();
            localMethod.ci = ci;
            localMethod.msg = msg;
            IxDataStreamMethodIXServicePortIFNotifyServer localReturn = ((IxDataStreamMethodIXServicePortIFNotifyServer)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends backupProfiles and returns a BackupProfile array from the reply, not the argument.
        /// </summary>
        public virtual BackupProfile[] configureBackup(ClientInfo ci, BackupProfile[] backupProfiles) {
            IxDataStreamMethodIXServicePortIFConfigureBackup localMethod = new IxDataStreamMethodIXServicePortIFConfigureBackup();
            localMethod.ci = ci;
            localMethod.backupProfiles = backupProfiles;
            IxDataStreamMethodIXServicePortIFConfigureBackup localReturn = ((IxDataStreamMethodIXServicePortIFConfigureBackup)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        public virtual string addUrlParams(ClientInfo ci, string url, UrlParams @params) {
            IxDataStreamMethodIXServicePortIFAddUrlParams localMethod = new IxDataStreamMethodIXServicePortIFAddUrlParams();
            localMethod.ci = ci;
            localMethod.url = url;
            localMethod.@params = @params;
            IxDataStreamMethodIXServicePortIFAddUrlParams localReturn = ((IxDataStreamMethodIXServicePortIFAddUrlParams)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Returns a long id from the reply. closeEventBus takes a long busId, so this id can be
        /// passed there.
        /// </summary>
        public virtual long openEventBus(ClientInfo ci, EventBusParams @params) {
            IxDataStreamMethodIXServicePortIFOpenEventBus localMethod = new IxDataStreamMethodIXServicePortIFOpenEventBus();
            localMethod.ci = ci;
            localMethod.@params = @params;
            IxDataStreamMethodIXServicePortIFOpenEventBus localReturn = ((IxDataStreamMethodIXServicePortIFOpenEventBus)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends busId, a long of the kind openEventBus returns.
        /// </summary>
        public virtual void closeEventBus(ClientInfo ci, long busId) {
            IxDataStreamMethodIXServicePortIFCloseEventBus localMethod = new IxDataStreamMethodIXServicePortIFCloseEventBus();
            localMethod.ci = ci;
            localMethod.busId = busId;
            IxDataStreamMethodIXServicePortIFCloseEventBus localReturn = ((IxDataStreamMethodIXServicePortIFCloseEventBus)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Sends only ci and returns a long from the reply. deleteEventBusSubscriber,
        /// createEventBusListener, internalReceiveEvents and sendEvents each take such a subsId.
        /// </summary>
        public virtual long createEventBusSubscriber(ClientInfo ci) {
            IxDataStreamMethodIXServicePortIFCreateEventBusSubscriber localMethod = new IxDataStreamMethodIXServicePortIFCreateEventBusSubscriber();
            localMethod.ci = ci;
            IxDataStreamMethodIXServicePortIFCreateEventBusSubscriber localReturn = ((IxDataStreamMethodIXServicePortIFCreateEventBusSubscriber)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends subsId, the long returned by createEventBusSubscriber.
        /// </summary>
        public virtual void deleteEventBusSubscriber(ClientInfo ci, long subsId) {
            IxDataStreamMethodIXServicePortIFDeleteEventBusSubscriber localMethod = new IxDataStreamMethodIXServicePortIFDeleteEventBusSubscriber();
            localMethod.ci = ci;
            localMethod.subsId = subsId;
            IxDataStreamMethodIXServicePortIFDeleteEventBusSubscriber localReturn = ((IxDataStreamMethodIXServicePortIFDeleteEventBusSubscriber)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Attaches eventListener under subsId and returns a long, which deleteEventBusListener
        /// takes as lsnId.
        /// </summary>
        public virtual long createEventBusListener(ClientInfo ci, long subsId, EventListener eventListener) {
            IxDataStreamMethodIXServicePortIFCreateEventBusListener localMethod = new IxDataStreamMethodIXServicePortIFCreateEventBusListener();
            localMethod.ci = ci;
            localMethod.subsId = subsId;
            localMethod.eventListener = eventListener;
            IxDataStreamMethodIXServicePortIFCreateEventBusListener localReturn = ((IxDataStreamMethodIXServicePortIFCreateEventBusListener)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends lsnId, the long returned by createEventBusListener.
        /// </summary>
        public virtual void deleteEventBusListener(ClientInfo ci, long lsnId) {
            IxDataStreamMethodIXServicePortIFDeleteEventBusListener localMethod = new IxDataStreamMethodIXServicePortIFDeleteEventBusListener();
            localMethod.ci = ci;
            localMethod.lsnId = lsnId;
            IxDataStreamMethodIXServicePortIFDeleteEventBusListener localReturn = ((IxDataStreamMethodIXServicePortIFDeleteEventBusListener)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// timeoutMillis is forwarded as a plain long; this class applies no timeout of its own.
        /// How long the call blocks therefore depends on sr and the other end.
        /// </summary>
        public virtual Event[] internalReceiveEvents(ClientInfo ci, long subsId, long timeoutMillis) {
            IxDataStreamMethodIXServicePortIFInternalReceiveEvents localMethod = new IxDataStreamMethodIXServicePortIFInternalReceiveEvents();
            localMethod.ci = ci;
            localMethod.subsId = subsId;
            localMethod.timeoutMillis = timeoutMillis;
            IxDataStreamMethodIXServicePortIFInternalReceiveEvents localReturn = ((IxDataStreamMethodIXServicePortIFInternalReceiveEvents)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// Sends the events array under subsId. The call is void.
        /// </summary>
        public virtual void sendEvents(ClientInfo ci, long subsId, Event[] events) {
            IxDataStreamMethodIXServicePortIFSendEvents localMethod = new IxDataStreamMethodIXServicePortIFSendEvents();
            localMethod.ci = ci;
            localMethod.subsId = subsId;
            localMethod.events = events;
            IxDataStreamMethodIXServicePortIFSendEvents localReturn = ((IxDataStreamMethodIXServicePortIFSendEvents)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
        }
        
        /// <summary>
        /// Returns a string array from the reply. This class does not inspect how many entries it
        /// holds.
        /// </summary>
        public virtual string[] createRsaKeys(ClientInfo ci) {
            IxDataStreamMethodIXServicePortIFCreateRsaKeys localMethod = new IxDataStreamMethodIXServicePortIFCreateRsaKeys();
            localMethod.ci = ci;
            IxDataStreamMethodIXServicePortIFCreateRsaKeys localReturn = ((IxDataStreamMethodIXServicePortIFCreateRsaKeys)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
        
        /// <summary>
        /// encryptNotDecrypt is forwarded as given to pick the direction; this class performs no
        /// cryptography itself. key and data are adjacent strings, so swapping them compiles.
        /// </summary>
        public virtual string encryptStringRsa(ClientInfo ci, string key, string data, bool encryptNotDecrypt) {
            IxDataStreamMethodIXServicePortIFEncryptStringRsa localMethod = new IxDataStreamMethodIXServicePortIFEncryptStringRsa();
            localMethod.ci = ci;
            localMethod.key = key;
            localMethod.data = data;
            localMethod.encryptNotDecrypt = encryptNotDecrypt;
            IxDataStreamMethodIXServicePortIFEncryptStringRsa localReturn = ((IxDataStreamMethodIXServicePortIFEncryptStringRsa)(sendReceive(localMethod)));
            if ((localReturn.ixdatastreamMethodException != null)) {
                throw new System.IO.IOException(localReturn.ixdatastreamMethodException);
            }
            return localReturn.ixdatastreamMethodReturn;
        }
    }
}
