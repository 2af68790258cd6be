using System;
using System.Diagnostics;

namespace vbpInhertA
{
    /// <summary>
    /// Abstract, so it is only ever instantiated through a derived class such as clsInherit.
    /// </summary>
    public abstract class clsBase
    {

        // === VBP PLAIN ===
        public virtual void p_mtdBaseOverrides()
        {
            Debug.WriteLine("clsBase/p_mtdBaseOverrides");
        }
        private void m_mtdBaseOverrides()
        {
            Debug.WriteLine("clsBase/m_mtdBaseOverrides");
        }
        internal virtual void f_mtdBaseOverrides()
        {
            Debug.WriteLine("clsBase/f_mtdBaseOverrides");
        }
        protected internal virtual void pf_mtdBaseOverrides()
        {
            Debug.WriteLine("clsBase/pf_mtdBaseOverrides");
        }
        /// <summary>
        /// Non-virtual: calls through a clsBase reference always land here even when a derived
        /// class hides it.
        /// </summary>
        public void p_mtdBase()
        {
            Debug.WriteLine("clsBase/p_mtdBase");
        }
        private void m_mtdBase()
        {
            Debug.WriteLine("clsBase/m_mtdBase");
        }
        internal void f_mtdBase()
        {
            Debug.WriteLine("clsBase/f_mtdBase");
        }
        protected internal void pf_mtdBase()
        {
            Debug.WriteLine("clsBase/pf_mtdBase");
        }
        public String p_prpBase
        {
            get
            {
                Debug.WriteLine("clsBase/p_prpBase");
                // default for String is null, so every base getter returns null.
                String strBuff = default;
                return strBuff;
            }
        }
        private String m_prpBase
        {
            get
            {
                Debug.WriteLine("clsBase/m_prpBase");
                String strBuff = default;
                return strBuff;
            }
        }
        internal String f_prpBase
        {
            get
            {
                Debug.WriteLine("clsBase/f_prpBase");
                String strBuff = default;
                return strBuff;
            }
        }
        protected internal String pf_prpBase
        {
            get
            {
                Debug.WriteLine("clsBase/pf_prpBase");
                String strBuff = default;
                return strBuff;
            }
        }
        /// <summary>
        /// Fields cannot be virtual; a derived class can only hide them with new, never override.
        /// </summary>
        public String p_strBase;
        private String m_strBase;
        internal String f_strBase;
        protected internal String pf_strBase;
    }
}
