/*
 * Declares thirteen sealed classes that share one identical shape, each implementing a different
 * event interface from this namespace. Every class holds a single public integer that its
 * constructor sets to zero, and nothing in these classes reads or changes that value afterwards.
 * Because the constructors are internal, only code inside this assembly can create instances;
 * other assemblies can only receive them through the interfaces.
 */
namespace ResEditPKGLib
{
    /// <summary>
    /// With ClassInterfaceType.None, COM interop generates no class interface for this type, so COM
    /// clients can reach it only through the interface it implements. The same attribute appears on
    /// every class in this namespace.
    /// </summary>
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _ICheckEditorEvents_SinkHelper : _ICheckEditorEvents
    {
        /// <summary>
        /// The field is public and mutable, so any value other than the constructor's zero must be
        /// assigned by code outside this class.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// Internal access stops other assemblies from constructing a helper, even though the class
        /// itself is public.
        /// </summary>
        internal _ICheckEditorEvents_SinkHelper()
        {
            // A new int field is already zero, so this assignment makes the starting state
            // explicit rather than changing it.
            m_dwCookie = 0;
        }
    }

    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _IAniEditorEvents_SinkHelper : _IAniEditorEvents
    {
        public int m_dwCookie;

        internal _IAniEditorEvents_SinkHelper()
        {
            m_dwCookie = 0;
        }
    }

    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _IIconResEvents_SinkHelper : _IIconResEvents
    {
        public int m_dwCookie;

        internal _IIconResEvents_SinkHelper()
        {
            m_dwCookie = 0;
        }
    }

    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _IVScrEditorEvents_SinkHelper : _IVScrEditorEvents
    {
        public int m_dwCookie;

        internal _IVScrEditorEvents_SinkHelper()
        {
            m_dwCookie = 0;
        }
    }

    /// <summary>
    /// This class follows the same pattern as those above and differs only in the interface it
    /// implements. A change to one helper's shape should be made to all thirteen to keep them
    /// consistent.
    /// </summary>
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _ISpinEditorEvents_SinkHelper : _ISpinEditorEvents
    {
        public int m_dwCookie;

        internal _ISpinEditorEvents_SinkHelper()
        {
            m_dwCookie = 0;
        }
    }

    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _IVerResEvents_SinkHelper : _IVerResEvents
    {
        public int m_dwCookie;

        internal _IVerResEvents_SinkHelper()
        {
            m_dwCookie = 0;
        }
    }

    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _IStrResEvents_SinkHelper : _IStrResEvents
    {
        public int m_dwCookie;

        internal _IStrResEvents_SinkHelper()
        {
            m_dwCookie = 0;
        }
    }

    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _IComboExEditorEvents_SinkHelper : _IComboExEditorEvents
    {
        public int m_dwCookie;

        internal _IComboExEditorEvents_SinkHelper()
        {
            m_dwCookie = 0;
        }
    }

    /// <summary>
    /// Like its siblings, this class declares no members beyond the field and constructor.
    /// </summary>
    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _IBitmapResEvents_SinkHelper : _IBitmapResEvents
    {
        public int m_dwCookie;

        internal _IBitmapResEvents_SinkHelper()
        {
            m_dwCookie = 0;
        }
    }

    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _ICursResEvents_SinkHelper : _ICursResEvents
    {
        public int m_dwCookie;

        internal _ICursResEvents_SinkHelper()
        {
            m_dwCookie = 0;
        }
    }

    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _IIconEdEvents_SinkHelper : _IIconEdEvents
    {
        public int m_dwCookie;

        internal _IIconEdEvents_SinkHelper()
        {
            m_dwCookie = 0;
        }
    }

    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _IRadioBtnEditorEvents_SinkHelper : _IRadioBtnEditorEvents
    {
        public int m_dwCookie;

        internal _IRadioBtnEditorEvents_SinkHelper()
        {
            m_dwCookie = 0;
        }
    }

    [global::System.Runtime.InteropServices.ClassInterfaceAttribute(global::System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _IRichEditorEvents_SinkHelper : _IRichEditorEvents
    {
        /// <summary>
        /// The field starts at zero, as in every other helper in this namespace.
        /// </summary>
        public int m_dwCookie;

        /// <summary>
        /// This is the last of the thirteen internal constructors, and it works the same way as the
        /// others.
        /// </summary>
        internal _IRichEditorEvents_SinkHelper()
        {
            m_dwCookie = 0;
        }
    }
}
