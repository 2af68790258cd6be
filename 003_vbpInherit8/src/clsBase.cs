using System;
using System.Diagnostics;

namespace vbpInherit8
{
    /// <summary>
    /// Abstract, so it is only ever created through a derived class such as clsInherit. Each member
    /// writes its own class and member name to the debug output, so the trace shows which body
    /// actually ran.
    /// </summary>
    public abstract class clsBase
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
        /// Runs before the clsInherit constructor body. Fields start as null because nothing
        /// assigns them here.
        /// </summary>
        public clsBase()
        {
        }
        // Methods
        #region *** TESTING ***
        // Confirmed PUBLIC VIRTUAL methods CAN BE OVERRIDDEN by a derived class
        // ... 8-26-2015
        public virtual void p_mtdBaseOverrides()
        {
            // When called through a clsInherit object, this line appears only because the override
            // calls the base version, and it comes after the clsInherit line.
            Debug.WriteLine(@"vbpInherit8/clsBase/p_mtdBaseOverrides");

        }

        #endregion // TESTING
        #region *** TESTING ***
        // Confirmed PRIVATE methods can NOT be OVERRIDDEN by a derived class
        // ... 8-26-2015
        private void m_mtdBaseOverrides()
        {
            // Never called here. Being private, it is not visible to clsInherit, so the method of
            // the same name there is unrelated.
            Debug.WriteLine(@"vbpInherit8/clsBase/m_mtdBaseOverrides");

        }

        #endregion // TESTING
        #region *** TESTING ***
        // Confirmed FRIEND VIRTUAL methods CAN BE OVERRIDDEN by a derived class
        // Note: FRIEND is used for interface only i.e. all implementation is PRIVATE
        // ... 8-26-2015
        internal virtual void f_mtdBaseOverrides()
        {
            // Internal virtual can only be overridden by a class in the same assembly, which
            // clsInherit is.
            Debug.WriteLine(@"vbpInherit8/clsBase/f_mtdBaseOverrides");

        }

        #endregion // TESTING
        #region *** TESTING ***
        // Confirmed PROTECTED FRIEND VIRTUAL methods CAN BE OVERRIDDEN by a derived class
        // Note: PROTECTED FRIEND is used for interface only i.e. all implementation is PRIVATE
        // ... 8-26-2015
        protected internal virtual void pf_mtdBaseOverrides()
        {
            // A protected internal override must keep the same access when it is in the same
            // assembly.
            Debug.WriteLine(@"vbpInherit8/clsBase/pf_mtdBaseOverrides");

        }

        #endregion // TESTING
        #region *** TESTING ***
        // Confirmed PUBLIC methods CAN NOT BE OVERRIDDEN by a derived class
        // ... 8-26-2015
        public void p_mtdBase()
        {
            // Not virtual, so the clsInherit method of the same name hides it rather than
            // overriding it. A call made through a clsBase reference runs this body only.
            Debug.WriteLine(@"vbpInherit8/clsBase/p_mtdBase");
        }

        #endregion // TESTING
        #region *** TESTING ***
        // Confirmed PRIVATE methods can NOT be OVERRIDDEN by a derived class
        // ... 8-26-2015
        private void m_mtdBase()
        {
            // Never called; only reachable from inside clsBase.
            Debug.WriteLine(@"vbpInherit8/clsBase/m_mtdBase");
        }

        #endregion // TESTING
        #region *** TESTING ***
        // Confirmed FRIEND methods CAN NOT BE OVERRIDDEN by a derived class
        // Note: FRIEND is used for interface only i.e. all implementation is PRIVATE
        // ... 8-26-2015
        internal void f_mtdBase()
        {
            // Hidden in the same way by clsInherit.f_mtdBase; which body runs depends on the
            // reference type at compile time.
            Debug.WriteLine(@"vbpInherit8/clsBase/f_mtdBase");

        }

        #endregion // TESTING
        #region *** TESTING ***
        // Confirmed PROTECTED FRIEND methods CAN NOT BE OVERRIDDEN by a derived class
        // Note: PROTECTED FRIEND is used for interface only i.e. all implementation is PRIVATE
        // ... 8-26-2015
        protected internal void pf_mtdBase()
        {
            // Hidden by clsInherit.pf_mtdBase; it still runs from there through the explicit base
            // call.
            Debug.WriteLine(@"vbpInherit8/clsBase/pf_mtdBase");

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
                Debug.WriteLine(@"vbpInherit8/clsBase/p_prpBase");

                return null;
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
                // Never read; only reachable from inside clsBase.
                Debug.WriteLine(@"vbpInherit8/clsBase/m_prpBase");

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
                // Not virtual, so clsInherit.f_prpBase hides it rather than overriding it.
                Debug.WriteLine(@"vbpInherit8/clsBase/f_prpBase");

                return null;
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
                // Reached from clsInherit only through base.pf_prpBase.
                Debug.WriteLine(@"vbpInherit8/clsBase/pf_prpBase");

                return null;
            }
        }
        #endregion // TESTING
    }
}
