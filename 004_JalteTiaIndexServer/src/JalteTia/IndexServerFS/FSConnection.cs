using System;

using JalteTia.IndexServer;
using JalteTia.IndexServerFS.Content;
using JalteTia.IndexServerFW;

namespace JalteTia.IndexServerFS {
    /// <summary>
    /// FS-Connection, aufbauend auf einer inneren Connection, mit eigener Config und fester Archivdomäne.
    /// </summary>
    public class FSConnection : FWConnection {
        /// <summary>
        /// Die verwendete Config-Komponente.
        /// </summary>
        protected FSConfig configVal;
        /// <summary>
        /// Der verwendete Archivname.
        /// </summary>
        protected String arcNameVal;

        /// <summary>
        /// Der Konstruktor
        /// </summary>
        /// <param name="config">Die Config</param>
        /// <param name="arcName">Die immer verwendete Archivdomäne.</param>
        /// <param name="innerConn">Die inner connection, z.B. IXConnection</param>
        public FSConnection(FSConfig config, String arcName, IXConnection innerConn) : base (innerConn) {
            this.configVal = config;
            this.arcNameVal = arcName;

            // Created only after config and arcName are stored, because Init receives this
            // connection and may read Config or ArcName.
            contentInterfaceVal = new FSContentInterface();
            // Init gets the inner connection's properties, not separate ones for this wrapper.
            contentInterfaceVal.Init(this, arcName, innerConn.ConnProperties);
        }

        /// <summary>
        /// Die Config.
        /// </summary>
        public FSConfig Config {
            get { return configVal; }
        }

        /// <summary>
        /// Der Archiv-Name (Connection-Level)
        /// </summary>
        public override String ArcName {
            // Always the name given to the constructor, regardless of the inner connection's
            // archive.
            get { return arcNameVal; }
        }
    }
}
