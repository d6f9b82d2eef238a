/*
 * Holds one reference per business-logic manager interface from IBLL and exposes each through a
 * plain get/set property that reads or writes its own backing field. No manager object is created
 * here, so every property returns null until some caller assigns it. A later assignment simply
 * replaces the earlier reference. The properties are independent of one another, so they can be
 * set in any order.
 */
using IBLL;

namespace DTO
{
    /// <summary>
    /// Sealed, so no subclass can change how these properties read or write their fields.
    /// </summary>
    public sealed class AllManagerFactory
    {
        /// <summary>
        /// Each backing field starts as null, and only its matching property setter below changes
        /// it.
        /// </summary>
        private IuserinfoMgr iuserinfoMgr;

        private IrolesMgr  irolesMgr;

        private IrolefunMgr irolefunMgr;

        private IuserfunMgr  iuserfunMgr;

        private InewsinfoMgr inewsinfoMgr;

        private IclassinfoMgr iclassinfoMgr;

        private IcourseinfoMgr icourseinfoMgr;

        private IscoreinfoMgr iscoreinfoMgr;

        private IstudinfoMgr istudinfoMgr;

        private IteacherinfoMgr iteacherinfoMgr;

        private IdhtestMgr idhtestMgr;

        private Idhtest1Mgr  idhtest1Mgr;

        public IuserinfoMgr userinfoMgr
        {
            get { return iuserinfoMgr; }
            set
            {
                // The setter stores the value exactly as given, with no null check, so assigning
                // null empties this slot again.
                iuserinfoMgr = value;
            }
        }

        public IrolesMgr rolesMgr
        {
            get { return irolesMgr; }
            set
            {
                irolesMgr = value;
            }
        }

        public IrolefunMgr rolefunMgr
        {
            get { return irolefunMgr; }
            set
            {
                irolefunMgr = value;
            }
        }

        public IuserfunMgr userfunMgr
        {
            get { return iuserfunMgr; }
            set
            {
                iuserfunMgr = value;
            }
        }

        public InewsinfoMgr newsinfoMgr
        {
            get { return inewsinfoMgr; }
            set
            {
                inewsinfoMgr = value;
            }
        }

        public IclassinfoMgr classinfoMgr
        {
            get { return iclassinfoMgr; }
            set
            {
                iclassinfoMgr = value;
            }
        }

        public IcourseinfoMgr courseinfoMgr
        {
            get { return icourseinfoMgr; }
            set
            {
                icourseinfoMgr = value;
            }
        }

        public IscoreinfoMgr scoreinfoMgr
        {
            get { return iscoreinfoMgr; }
            set
            {
                iscoreinfoMgr = value;
            }
        }

        public IstudinfoMgr studinfoMgr
        {
            get { return istudinfoMgr; }
            set
            {
                istudinfoMgr = value;
            }
        }

        public IteacherinfoMgr teacherinfoMgr
        {
            get { return iteacherinfoMgr; }
            set
            {
                iteacherinfoMgr = value;
            }
        }

        public IdhtestMgr dhtestMgr
        {
            get { return idhtestMgr; }
            set
            {
                idhtestMgr = value;
            }
        }

        /// <summary>
        /// Like every other slot, reading this one before assignment yields null rather than
        /// throwing.
        /// </summary>
        public Idhtest1Mgr dhtest1Mgr
        {
            get { return idhtest1Mgr; }
            set
            {
                idhtest1Mgr = value;
            }
        }
    }
}
