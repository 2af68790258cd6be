/*
 * Creates one clsInherit and reads or calls each of its non-private members in turn, so the debug
 * trace shows which of them also reach clsBase.
 */
using System;

namespace vbpInherit8
{
    public class clsObject
    {
        public clsObject()
        {
        }
        public void p_mtdExec()
        {
            var objInherit = new clsInherit();
            objInherit.p_mtdBaseOverrides();
            objInherit.f_mtdBaseOverrides();
            objInherit.pf_mtdBaseOverrides();
            // These methods hide the base ones rather than override them, so the declared type
            // clsInherit picks them; each still calls its clsBase version.
            objInherit.p_mtdBase();
            objInherit.f_mtdBase();
            objInherit.pf_mtdBase();
            var strInterface = objInherit.p_prpBase;
            strInterface = objInherit.f_prpBase;
            strInterface = objInherit.pf_prpBase;
            // These clsInherit fields are never assigned, so each read gives null.
            strInterface = objInherit.p_strBase;
            strInterface = objInherit.f_strBase;
            strInterface = objInherit.pf_strBase;
        }
    }
}
