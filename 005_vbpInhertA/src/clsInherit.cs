/*
 * Derives from clsBase and redeclares each of its members, overriding the virtual methods and
 * hiding the rest with new. Each public, internal and protected internal member logs its own name
 * and then calls or reads the base version through base, so one call leaves two trace lines,
 * derived first. The private members are separate declarations that neither override nor hide the
 * base ones, because private base members are not visible here.
 */
using System;
using System.Diagnostics;

namespace vbpInhertA
{
    public class clsInherit : clsBase
    {
        public override void p_mtdBaseOverrides()
        {
            Debug.WriteLine("clsInherit/p_mtdBaseOverrides");
            base.p_mtdBaseOverrides();
        }
        private void m_mtdBaseOverrides()
        {
            Debug.WriteLine("clsInherit/m_mtdBaseOverrides");
        }
        internal override void f_mtdBaseOverrides()
        {
            Debug.WriteLine("clsInherit/f_mtdBaseOverrides");
            base.f_mtdBaseOverrides();
        }
        protected internal override void pf_mtdBaseOverrides()
        {
            Debug.WriteLine("clsInherit/pf_mtdBaseOverrides");
            base.pf_mtdBaseOverrides();
        }
        /// <summary>
        /// Hides rather than overrides: a clsInherit reference reaches this version, but a clsBase
        /// reference to the same object runs only the base method.
        /// </summary>
        new public void p_mtdBase()
        {
            Debug.WriteLine("clsInherit/p_mtdBase");
            base.p_mtdBase();
        }
        private void m_mtdBase()
        {
            Debug.WriteLine("clsInherit/m_mtdBase");
        }
        new internal void f_mtdBase()
        {
            Debug.WriteLine("clsInherit/f_mtdBase");
            base.f_mtdBase();
        }
        new protected internal void pf_mtdBase()
        {
            Debug.WriteLine("clsInherit/pf_mtdBase");
            base.pf_mtdBase();
        }
        new public String p_prpBase
        {
            get
            {
                Debug.WriteLine("clsInherit/p_prpBase");
                return base.p_prpBase;
            }
        }
        private String m_prpBase
        {
            get
            {
                Debug.WriteLine("clsInherit/m_prpBase");
                return null;
            }
        }
        new internal String f_prpBase
        {
            get
            {
                Debug.WriteLine("clsInherit/f_prpBase");
                return base.f_prpBase;
            }
        }
        new protected internal String pf_prpBase
        {
            get
            {
                Debug.WriteLine("clsInherit/pf_prpBase");
                return base.pf_prpBase;
            }
        }
        /// <summary>
        /// These fields hide the base fields, so each instance holds two separate copies of each
        /// one; writes through a clsInherit reference never reach the base copy.
        /// </summary>
        new public String p_strBase;
        new private String m_strBase;
        new internal String f_strBase;
        new protected internal String pf_strBase;
    }
}
