using System;
using System.Threading;

namespace JalteTia.IndexServer {
    /// <summary>
    /// Ein Login-Vorgang mit Ticket-Erneuerung und Relogin bei abgelaufener Sitzung.
    /// </summary>
    public abstract class IXConnLogin {
        // Maximale Anzahl der Versuche bei einem Relogin.
        public const int DEFAULT_LOOP_MAX = 5;

        // Die handelnde Instanz.
        protected IXClient ixClient;
        // Die Result-Komponente.
        protected LoginResult lrVal;
        // Die real verwendeten sessOpts, initialisiert als Kopie der übergebenen Session-Options.
        // Diese sind die für den ix-Aufruf relevanten.
        protected IXProperties sessOpts;
        // Jedes Mal, wenn der Ticket erneuert wird, wird loginCount um 1 erhöht. So kann man, wenn in einem Thread ein Schritt
        // fehlschlägt und noch mehrere Threads parallel aktiv sind, verhindern, dass derselbe Login mehrmals nach der Reihe
        // ausgeführt wird. 
        protected int loginCount = 0;
        // Der Zeitpunkt, ab dem der Ticket erneuert werden muss.
        protected DateTime ticketBestBefore;

        // Verschlüsselte Passwörter (Kopie).
        protected IXProperties encrPasswordsVal;

        // Name des Rechners.
        protected string computerName;

        /// <summary>
        /// Der eigentliche Login-Vorgang.
        /// </summary>
        public abstract void login();
        
        /// <summary>
        /// Neue Connect-Instanz
        /// </summary>
        /// <param name="ix">Client, über den die Aufrufe erfolgen.</param>
        /// <param name="ci">Clientinfo-Objekt</param>
        /// <param name="computerName">Rechnername</param>
        /// <param name="sessOpts">Sessionoptions (aktuelle)</param>
        /// <param name="encrPasswords">Verschlüsselte Passwörter (nicht überschreiben!).</param>
        public IXConnLogin(IXClient ix, ClientInfo ci, string computerName, IXProperties sessOpts, IXProperties encrPasswords) {
            this.ixClient = ix;
            this.sessOpts = new IXProperties(sessOpts);

            this.lrVal = new LoginResult();
            lrVal.clientInfo = ci;

            // Starts at construction time, so the first access to ix already counts as expired and
            // calls alive once.
            this.ticketBestBefore = DateTime.Now;
            this.encrPasswordsVal = new IXProperties(encrPasswords);

            this.computerName = computerName;
        }

        /// <summary>
        /// Client-Info-Objekt aus <see cref="lr"/> entnehmen - die offizielle Quelle.
        /// </summary>
        /// <returns>immer das letzte <see cref="LoginResult"/></returns>
        public virtual ClientInfo ci {
            get { return lr.clientInfo; }
        }
        /// <summary>
        /// <see cref="LoginResult"/>-Objekt, dessen <see cref="ClientInfo"/> in <see cref="ci"/> entnommen wird. 
        /// </summary>
        /// <returns>immer das letzte <see cref="LoginResult"/></returns>
        public virtual LoginResult lr {
            get { return lrVal; }
        }
        /// <summary>
        /// Das IXServicePortIF der ixClient. Vorher wird getestet, ob der Ticket bereits verfallen ist. Falls ja,
        /// wird der Ticket über alive erneuert und der nächste Verfallszeitpunkt auf 80% der Ticket-Lebensdauer gesetzt.
        /// </summary>
        public virtual IXServicePortIF ix {
            get {
                DateTime now = DateTime.Now;
                if (now.CompareTo(ticketBestBefore) >= 0) {
                    ixClient.ix.alive(lrVal.clientInfo);
                    // Renews after 80% of the reported lifetime to leave a margin before expiry; a
                    // lifetime of 3600 seconds gives 2880.
                    ticketBestBefore = DateTime.Now.AddSeconds(lrVal.ticketLifetime * 8 / 10);
                }
                return ixClient.ix;
            }
        }
        /// <summary>
        /// Die aktuell verwendeten SessionOptions entnehmen. 
        /// </summary>
        /// <returns>Die Kopie der im Konstruktor übergebenen SessionOptions.</returns>
        public virtual IXProperties SessionOptions {
            get { return sessOpts; }
        }

        /// <summary>
        /// Der Client, über den die Aufrufe erfolgen.
        /// </summary>
        public IXClient Client {
            get { return ixClient; }
        }

        /// <summary>
        /// Die verschlüsselten Passwörter entnehmen.
        /// </summary>
        public virtual IXProperties EncrPasswords {
            get { return encrPasswordsVal; }
        }

        /// <summary>
        /// Login-Counter entnehmen
        /// </summary>
        /// <returns>Anzahl der <b>bisher</b> erfolgten Logins</returns>
        public int getLoginCount() {
            // Uses the same monitor as reloginOrThrow, so a caller reading the counter waits until
            // a running relogin has finished.
            lock (this) {
                return this.loginCount;
            }
        }

        /// <summary>
        /// Führt nach einem Fehler einen erneuten Login durch, sofern der Fehler einen Relogin erfordert und die maximale
        /// Anzahl der Versuche noch nicht erreicht ist. Vor dem Login wird 100 ms pro bisherigem Versuch gewartet.
        /// Nach dem Login werden die SessionOptions und die verschlüsselten Passwörter erneut an den Server übergeben.
        /// </summary>
        /// <param name="prevLoginCount">Der Login-Zähler vor dem Fehler. Hat inzwischen ein anderer Ablauf den Login
        /// erneuert, passt der Zähler nicht mehr und die Exception wird weitergegeben.</param>
        /// <param name="loopCount">Anzahl der Versuche bisher.</param>
        /// <param name="e">Auslösende Exception.</param>
        /// <returns>Der neue Login-Zähler.</returns>
        /// <exception cref="System.Exception">Die übergebene, falls kein Relogin erfolgt.</exception>
        public virtual int reloginOrThrow(int prevLoginCount, int loopCount, Exception e) {
            // The attempt limit is checked first, so after five attempts even a relogin error is
            // rethrown unchanged.
            if (loopCount >= DEFAULT_LOOP_MAX) {
                throw e;
            }
            if (!isReloginError(e)) {
                throw e;
            }
            lock (this) {
                // The wait grows with the attempt count: attempt 0 waits nothing, attempt 3 waits
                // 300 ms.
                Thread.Sleep(100 * loopCount);
                // Only the thread whose counter still matches logs in; the others see the changed
                // counter and get their own exception back.
                if (loginCount == prevLoginCount) {
                    login();
                    // Reset right after login so the ix accesses below do not trigger an extra
                    // alive call.
                    ticketBestBefore = DateTime.Now.AddSeconds(lrVal.ticketLifetime * 8 / 10);

                    // The stored options are sent again after every relogin, built from the same
                    // sessOpts used so far.
                    SessionOptions so = IXSessionOptions.makeSessOptsObj(sessOpts);
                    ix.setSessionOptions(ci, so);

                    // Each stored value is run through encryptPassword before being provided under
                    // its key.
                    foreach (string key in this.EncrPasswords.Keys) {
                        string decryptedPassword = EncrPasswords[key];
                        string encr = ixClient.encryptPassword(decryptedPassword);
                        ix.provideCryptPassword(ci, key, encr);
                    }
                    // Incremented only after every step above has succeeded; if one throws, the
                    // counter stays put and the next attempt with the old value logs in again.
                    loginCount++;
                    return loginCount;
                } else {
                    throw e;
                }
            }
        }

        /// <summary>
        /// Prüft anhand der Fehlermeldung, ob die Exception einen Relogin erfordert.
        /// </summary>
        /// <param name="e">Die aufgetretene Exception.</param>
        /// <returns>Gibt es einen Relogin-Hinweis oder ist keine Exception angegeben, wird true zurückgegeben.</returns>
        public virtual bool isReloginError(Exception e) {
            // A missing exception counts as a relogin case.
            if (e == null) {
                return true;
            }
            String msg = e.Message;
            for (int i = 0; i < RELOGIN_ERRORS.Length; i++) {
                // A plain substring match, so the marker may appear anywhere in the message.
                if (msg.IndexOf(RELOGIN_ERRORS[i]) >= 0) {
                    return true;
                }
            }
            return false;
        }

        /// <summary>
        /// Markers searched for in exception messages; adding one here makes that error trigger a
        /// relogin.
        /// </summary>
        protected static String[] RELOGIN_ERRORS = { "[PELRIRIO:" + 2001 + "]", "[PELRIRIO:" + 2002 + "]", "[PELRIRIO:3001]" };
    }
}
