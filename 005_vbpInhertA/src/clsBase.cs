/*
 * Declares an abstract base whose members come in matching sets across the public, private,
 * internal and protected internal access levels: overridable methods, plain methods, read-only
 * string properties and string fields. Each method and getter only writes its class and member
 * name to the debug output, so a trace shows which class's version ran. Debug.WriteLine calls are
 * compiled in only when DEBUG is defined.
 */
using System;
using System.Diagnostics;

namespace vbpInhertA
{
    public abstract class clsBase
    {
        /// <summary>
        /// Virtual, so a call through any clsBase reference runs the derived override when one
        /// exists.
        /// </summary>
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
        /// Not virtual: the version that runs depends on the variable's declared type, so a derived
        /// member that hides it is skipped when the call goes through a clsBase reference.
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
                // Every base getter returns null.
                return null;
            }
        }
        private String m_prpBase
        {
            get
            {
                Debug.WriteLine("clsBase/m_prpBase");
                return null;
            }
        }
        internal String f_prpBase
        {
            get
            {
                Debug.WriteLine("clsBase/f_prpBase");
                return null;
            }
        }
        protected internal String pf_prpBase
        {
            get
            {
                Debug.WriteLine("clsBase/pf_prpBase");
                return null;
            }
        }
        /// <summary>
        /// Plain fields with no initializer, so each starts as null.
        /// </summary>
        public String p_strBase;
        private String m_strBase;
        internal String f_strBase;
        protected internal String pf_strBase;
    }
}
