/*
 * Declares eighteen sealed classes, each implementing one event interface whose name is its own
 * minus the _SinkHelper suffix. Each class adds only a public integer field that starts at 0 and
 * an internal parameterless constructor. No class here reads or writes its field after
 * initialization, so any other value must be assigned by code outside these classes, which the
 * public field allows. Because each constructor is internal, only this assembly can create
 * instances, though the public types can be used and cast anywhere.
 */
namespace ResEditPKGLib
{
    /// <summary>
    /// ClassInterfaceType.None stops the runtime from generating a class interface for COM, so a
    /// COM client reaches an instance only through the interfaces the class implements, here its
    /// single event interface.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _IAccelResEvents_SinkHelper : _IAccelResEvents
    {
        /// <summary>
        /// Public and mutable, so any code holding the instance can overwrite it; the class itself
        /// never reads it, and it stays 0 until someone assigns it.
        /// </summary>
        public int m_dwCookie = 0;
        /// <summary>
        /// An internal constructor keeps other assemblies from creating instances, while the
        /// public, sealed class can still be passed across assembly boundaries and cannot be
        /// subclassed.
        /// </summary>
        internal _IAccelResEvents_SinkHelper() { }
    }
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _IIPEditorEvents_SinkHelper : _IIPEditorEvents
    {
        public int m_dwCookie = 0;
        internal _IIPEditorEvents_SinkHelper() { }
    }
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _IProgressEditorEvents_SinkHelper : _IProgressEditorEvents
    {
        public int m_dwCookie = 0;
        internal _IProgressEditorEvents_SinkHelper() { }
    }
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _ISysLinkEditorEvents_SinkHelper : _ISysLinkEditorEvents
    {
        public int m_dwCookie = 0;
        internal _ISysLinkEditorEvents_SinkHelper() { }
    }
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _IGroupBoxEditorEvents_SinkHelper : _IGroupBoxEditorEvents
    {
        public int m_dwCookie = 0;
        internal _IGroupBoxEditorEvents_SinkHelper() { }
    }
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _ISliderEditorEvents_SinkHelper : _ISliderEditorEvents
    {
        public int m_dwCookie = 0;
        internal _ISliderEditorEvents_SinkHelper() { }
    }
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _IButtonEditorEvents_SinkHelper : _IButtonEditorEvents
    {
        public int m_dwCookie = 0;
        internal _IButtonEditorEvents_SinkHelper() { }
    }
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _ITreeEditorEvents_SinkHelper : _ITreeEditorEvents
    {
        public int m_dwCookie = 0;
        internal _ITreeEditorEvents_SinkHelper() { }
    }
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _IDTPEditorEvents_SinkHelper : _IDTPEditorEvents
    {
        public int m_dwCookie = 0;
        internal _IDTPEditorEvents_SinkHelper() { }
    }
    /// <summary>
    /// Same attribute, field and constructor as the classes above; only the implemented event
    /// interface differs.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _IMenuResEvents_SinkHelper : _IMenuResEvents
    {
        public int m_dwCookie = 0;
        internal _IMenuResEvents_SinkHelper() { }
    }
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _IHotKeyEditorEvents_SinkHelper : _IHotKeyEditorEvents
    {
        public int m_dwCookie = 0;
        internal _IHotKeyEditorEvents_SinkHelper() { }
    }
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _IHScrEditorEvents_SinkHelper : _IHScrEditorEvents
    {
        public int m_dwCookie = 0;
        internal _IHScrEditorEvents_SinkHelper() { }
    }
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _IFileFlagsEvents_SinkHelper : _IFileFlagsEvents
    {
        public int m_dwCookie = 0;
        internal _IFileFlagsEvents_SinkHelper() { }
    }
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _IPictEditorEvents_SinkHelper : _IPictEditorEvents
    {
        public int m_dwCookie = 0;
        internal _IPictEditorEvents_SinkHelper() { }
    }
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _IStrEdEvents_SinkHelper : _IStrEdEvents
    {
        public int m_dwCookie = 0;
        internal _IStrEdEvents_SinkHelper() { }
    }
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _ICustomEdEvents_SinkHelper : _ICustomEdEvents
    {
        public int m_dwCookie = 0;
        internal _ICustomEdEvents_SinkHelper() { }
    }
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _ICursorEdEvents_SinkHelper : _ICursorEdEvents
    {
        public int m_dwCookie = 0;
        internal _ICursorEdEvents_SinkHelper() { }
    }
    /// <summary>
    /// The last of the eighteen classes follows the same shape, so a change to one, such as the
    /// field's type or the constructor's access, has to be repeated in each class to keep them
    /// alike.
    /// </summary>
    [System.Runtime.InteropServices.ClassInterfaceAttribute(System.Runtime.InteropServices.ClassInterfaceType.None)]
    public sealed class _ICommonEvents_SinkHelper : _ICommonEvents
    {
        /// <summary>
        /// The field is per instance, not static, so setting m_dwCookie on one sink leaves every
        /// other instance, of this or any other class here, at 0.
        /// </summary>
        public int m_dwCookie = 0;
        /// <summary>
        /// With no other constructor declared, this is the only way to create an instance, and it
        /// does nothing beyond running the field initializer.
        /// </summary>
        internal _ICommonEvents_SinkHelper() { }
    }
}
