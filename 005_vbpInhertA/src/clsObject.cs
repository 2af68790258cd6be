/*
 * Holds one clsInherit instance and exercises every non-private member through the clsInherit
 * type, so hidden members resolve to the derived versions.
 */
using System;

namespace vbpInhertA
{
    public class clsObject
    {
        private clsInherit m_objTest = new clsInherit();

        public void p_mtdExec()
        {
            m_objTest.p_mtdBaseOverrides();
            m_objTest.f_mtdBaseOverrides();
            m_objTest.pf_mtdBaseOverrides();
            m_objTest.p_mtdBase();
            m_objTest.f_mtdBase();
            m_objTest.pf_mtdBase();
            String strBuff;
            strBuff = m_objTest.p_prpBase;
            strBuff = m_objTest.f_prpBase;
            strBuff = m_objTest.pf_prpBase;
            // Field reads produce no trace; each value is null unless it was set elsewhere.
            strBuff = m_objTest.p_strBase;
            strBuff = m_objTest.f_strBase;
            strBuff = m_objTest.pf_strBase;
        }
    }
}
