using System;
using System.Diagnostics;

namespace vbpInherit8
{
    /// <summary>
    /// Redeclares the base fields and the non-virtual members, which hides them. A clsInherit
    /// object carries two separate copies of each field, one per class, and the one used depends on
    /// the type of the reference.
    /// </summary>
    public class clsInherit : clsBase
    {
        #region *** TESTING ***
        // Confirmed PUBLIC variables are strictly local to the assigned class
        // ... 8-26-2015
        public string p_strBase;
        // Confirmed PRIVATE variables are not accessible by a parent class
        // ... 8-26-2015
        private string m_strBase;
        // Confirmed FRIEND variables behave the same as PUBLIC variables
        // Note: FRIEND is used for interface only i.e. all implementation is PRIVATE
        // ... 8-26-2015
        internal string f_strBase;
        // Confirmed PROTECTED FRIEND variables behave the same as
        // ... PUBLIC and FRIEND variables
        // Note: PROTECTED FRIEND is used for interface only i.e. all implementation is PRIVATE
        // ... 8-26-2015
        protected internal string pf_strBase;

        #endregion // TESTING
        /// <summary>
        /// The explicit base() call matches what the compiler does without it.
        /// </summary>
        public clsInherit() : base()
        {
        }
        // Methods
        #region *** TESTING ***
        // Confirmed PUBLIC VIRTUAL methods CAN BE OVERRIDDEN by a derived class
        // ... 8-26-2015
        public override void p_mtdBaseOverrides()
        {
            Debug.WriteLine(@"vbpInherit8/clsInherit/p_mtdBaseOverrides");

            // The base call comes after the trace line, so the output shows the clsInherit line
            // first and then the clsBase line.
            base.p_mtdBaseOverrides();
        }

        #endregion // TESTING
        #region *** TESTING ***
        // Confirmed PRIVATE methods can NOT be OVERRIDDEN by a derived class
        // ... 8-26-2015
        private void m_mtdBaseOverrides()
        {
            // Unrelated to the clsBase method of the same name, since private members are not
            // inherited for overriding.
            Debug.WriteLine(@"vbpInherit8/clsInherit/m_mtdBaseOverrides");

        }

        #endregion // TESTING
        #region *** TESTING ***
        // Confirmed FRIEND VIRTUAL methods CAN BE OVERRIDDEN by a derived class
        // Note: FRIEND is used for interface only i.e. all implementation is PRIVATE
        // ... 8-26-2015
        internal override void f_mtdBaseOverrides()
        {
            Debug.WriteLine(@"vbpInherit8/clsInherit/f_mtdBaseOverrides");

            // If this call is removed, the base body no longer runs for a clsInherit object,
            // because the override replaces it in every call.
            base.f_mtdBaseOverrides();
        }

        #endregion // TESTING
        #region *** TESTING ***
        // Confirmed PROTECTED FRIEND VIRTUAL methods CAN BE OVERRIDDEN by a derived class
        // Note: PROTECTED FRIEND is used for interface only i.e. all implementation is PRIVATE
        // ... 8-26-2015
        protected internal override void pf_mtdBaseOverrides()
        {
            Debug.WriteLine(@"vbpInherit8/clsInherit/pf_mtdBaseOverrides");

            // Chains to the base version just as the other overrides do.
            base.pf_mtdBaseOverrides();
        }

        #endregion // TESTING
        #region *** TESTING ***
        // Confirmed PUBLIC methods CAN NOT BE OVERRIDDEN by a derived class
        // ... 8-26-2015
        public void p_mtdBase()
        {
            // Without the new modifier this hides clsBase.p_mtdBase, and the compiler gives a
            // warning. The base call is the only way this object still runs the base body.
            Debug.WriteLine(@"vbpInherit8/clsInherit/p_mtdBase");

            // base. binds to clsBase's own body without regard to the runtime type.
            base.p_mtdBase();
        }

        #endregion // TESTING
        #region *** TESTING ***
        // Confirmed PRIVATE methods can NOT be OVERRIDDEN by a derived class
        // ... 8-26-2015
        private void m_mtdBase()
        {
            Debug.WriteLine(@"vbpInherit8/clsInherit/m_mtdBase");

        }

        #endregion // TESTING
        #region *** TESTING ***
        // Confirmed FRIEND methods CAN NOT BE OVERRIDDEN by a derived class
        // Note: FRIEND is used for interface only i.e. all implementation is PRIVATE
        // ... 8-26-2015
        internal void f_mtdBase()
        {
            // Hides clsBase.f_mtdBase; a call through a clsBase reference skips this line.
            Debug.WriteLine(@"vbpInherit8/clsInherit/f_mtdBase");

            base.f_mtdBase();
        }

        #endregion // TESTING
        #region *** TESTING ***
        // Confirmed PROTECTED FRIEND methods CAN NOT BE OVERRIDDEN by a derived class
        // Note: PROTECTED FRIEND is used for interface only i.e. all implementation is PRIVATE
        // ... 8-26-2015
        protected internal void pf_mtdBase()
        {
            Debug.WriteLine(@"vbpInherit8/clsInherit/pf_mtdBase");

            base.pf_mtdBase();
        }

        #endregion // TESTING
        // Properties
        #region *** TESTING ***
        // Confirmed PUBLIC properties are strictly local to the assigned class
        // ... 8-26-2015
        public string p_prpBase
        {
            get
            {
                Debug.WriteLine(@"vbpInherit8/clsInherit/p_prpBase");

                // Returns null, taken from the base getter, which also writes its own trace line
                // after this one.
                return base.p_prpBase;
            }
        }

        #endregion // TESTING
        #region *** TESTING ***
        // Confirmed PRIVATE properties are not accessible by a parent class
        // ... 8-26-2015
        private string m_prpBase
        {
            get
            {
                // Never read; it also does not call the base getter, which is private there.
                Debug.WriteLine(@"vbpInherit8/clsInherit/m_prpBase");

                return null;
            }
        }

        #endregion // TESTING
        #region *** TESTING ***
        // Confirmed FRIEND properties behave the same as PUBLIC properties
        // Note: FRIEND is used for interface only i.e. all implementation is PRIVATE
        // ... 8-26-2015
        internal string f_prpBase
        {
            get
            {
                Debug.WriteLine(@"vbpInherit8/clsInherit/f_prpBase");

                return base.f_prpBase;
            }
        }

        #endregion // TESTING
        #region *** TESTING ***
        // Confirmed PROTECTED FRIEND properties behave the same as
        // ... PUBLIC and FRIEND properties
        // Note: PROTECTED FRIEND is used for interface only i.e. all implementation is PRIVATE
        // ... 8-26-2015
        protected internal string pf_prpBase
        {
            get
            {
                Debug.WriteLine(@"vbpInherit8/clsInherit/pf_prpBase");

                return base.pf_prpBase;
            }
        }
        #endregion // TESTING
    }
}
