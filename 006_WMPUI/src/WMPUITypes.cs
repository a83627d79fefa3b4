namespace WMPUI
{
    using System.Runtime.InteropServices;

    // The default interfaces of the controls below: the code gives no Guid for them, and their
    // members are the ones their classes implement, with the same DispIds.
    public interface IWMPListBoxCtrl
    {
        [System.Runtime.InteropServices.DispIdAttribute(6111)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)]
        string getItem([System.Runtime.InteropServices.InAttribute()] int nPos);
        [System.Runtime.InteropServices.DispIdAttribute(6112)]
        void insertItem([System.Runtime.InteropServices.InAttribute()] int nPos, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string newVal);
        [System.Runtime.InteropServices.DispIdAttribute(6113)]
        void appendItem([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string newVal);
        [System.Runtime.InteropServices.DispIdAttribute(6114)]
        void replaceItem([System.Runtime.InteropServices.InAttribute()] int nPos, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string newVal);
        [System.Runtime.InteropServices.DispIdAttribute(6115)]
        void deleteItem([System.Runtime.InteropServices.InAttribute()] int nPos);
        [System.Runtime.InteropServices.DispIdAttribute(6116)]
        void deleteAll();
        [System.Runtime.InteropServices.DispIdAttribute(6117)]
        int findItem([System.Runtime.InteropServices.InAttribute()] int nStartIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string newVal);
        [System.Runtime.InteropServices.DispIdAttribute(6118)]
        int getNextSelectedItem([System.Runtime.InteropServices.InAttribute()] int nStartIndex);
        [System.Runtime.InteropServices.DispIdAttribute(6122)]
        void setSelectedState([System.Runtime.InteropServices.InAttribute()] int nPos, [System.Runtime.InteropServices.InAttribute()] bool vbSelected);
        [System.Runtime.InteropServices.DispIdAttribute(6123)]
        void show();
        [System.Runtime.InteropServices.DispIdAttribute(6124)]
        void dismiss();
    }

    public interface IWMPPlaylistCtrl
    {
        [System.Runtime.InteropServices.DispIdAttribute(5623)]
        void copy();
        [System.Runtime.InteropServices.DispIdAttribute(5624)]
        void abortCopy();
        [System.Runtime.InteropServices.DispIdAttribute(5625)]
        void deleteSelected();
        [System.Runtime.InteropServices.DispIdAttribute(5626)]
        void deleteSelectedFromLibrary();
        [System.Runtime.InteropServices.DispIdAttribute(5628)]
        void moveSelectedUp();
        [System.Runtime.InteropServices.DispIdAttribute(5629)]
        void moveSelectedDown();
        [System.Runtime.InteropServices.DispIdAttribute(5630)]
        void addSelectedToPlaylist([System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)] object pdispPlaylist);
        [System.Runtime.InteropServices.DispIdAttribute(5631)]
        int getNextSelectedItem([System.Runtime.InteropServices.InAttribute()] int nStartIndex);
        [System.Runtime.InteropServices.DispIdAttribute(5632)]
        int getNextCheckedItem([System.Runtime.InteropServices.InAttribute()] int nStartIndex);
        [System.Runtime.InteropServices.DispIdAttribute(5633)]
        void setSelectedState([System.Runtime.InteropServices.InAttribute()] int nIndex, [System.Runtime.InteropServices.InAttribute()] bool vbSelected);
        [System.Runtime.InteropServices.DispIdAttribute(5634)]
        void setCheckedState([System.Runtime.InteropServices.InAttribute()] int nIndex, [System.Runtime.InteropServices.InAttribute()] bool vbChecked);
        [System.Runtime.InteropServices.DispIdAttribute(5635)]
        void sortColumn([System.Runtime.InteropServices.InAttribute()] int nIndex);
        [System.Runtime.InteropServices.DispIdAttribute(5636)]
        void setColumnResizeMode([System.Runtime.InteropServices.InAttribute()] int nIndex, [System.Runtime.InteropServices.InAttribute()] [System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.BStr)] string newMode);
        [System.Runtime.InteropServices.DispIdAttribute(5637)]
        void setColumnWidth([System.Runtime.InteropServices.InAttribute()] int nIndex, [System.Runtime.InteropServices.InAttribute()] int nWidth);
        [System.Runtime.CompilerServices.SpecialNameAttribute()]
        [System.Runtime.InteropServices.DispIdAttribute(5645)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.Interface)]
        IWMPPlaylist get_itemPlaylist([System.Runtime.InteropServices.InAttribute()] int nIndex);
        [System.Runtime.InteropServices.DispIdAttribute(5646)]
        int getNextSelectedItem2([System.Runtime.InteropServices.InAttribute()] int nStartIndex);
        [System.Runtime.InteropServices.DispIdAttribute(5647)]
        int getNextCheckedItem2([System.Runtime.InteropServices.InAttribute()] int nStartIndex);
        [System.Runtime.InteropServices.DispIdAttribute(5648)]
        void setSelectedState2([System.Runtime.InteropServices.InAttribute()] int nIndex, [System.Runtime.InteropServices.InAttribute()] bool vbSelected);
        [System.Runtime.InteropServices.DispIdAttribute(5649)]
        void setCheckedState2([System.Runtime.InteropServices.InAttribute()] int nIndex, [System.Runtime.InteropServices.InAttribute()] bool vbChecked);
    }

    public interface IWMPRegionalButton
    {
        [System.Runtime.InteropServices.DispIdAttribute(5344)]
        void click();
    }

    public interface IWMPRegionalButtonCtrl
    {
        [System.Runtime.InteropServices.DispIdAttribute(5312)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        object createButton();
        [System.Runtime.InteropServices.DispIdAttribute(5313)]
        [return: System.Runtime.InteropServices.MarshalAsAttribute(System.Runtime.InteropServices.UnmanagedType.IDispatch)]
        object getButton([System.Runtime.InteropServices.InAttribute()] int nButton);
        [System.Runtime.InteropServices.DispIdAttribute(5314)]
        void click([System.Runtime.InteropServices.InAttribute()] int nButton);
    }

    public interface IWMPVideoSettingsCtrl
    {
        [System.Runtime.InteropServices.DispIdAttribute(5904)]
        void reset();
    }

    // The coclass interfaces carry the Guid of their default interface where the code gives one;
    // without a Guid they can't be ComImport, so they can't create their class either.
    [ComImport]
    [CoClass(typeof(WMPEffectsClass))]
    [Guid("A9EFAB80-0A60-4C3F-BBD1-4558DD2A9769")]
    public interface WMPEffects : IWMPEffectsCtrl
    {
    }

    [ComImport]
    [CoClass(typeof(WMPEqualizerSettingsCtrlClass))]
    [Guid("2BD3716F-A914-49FB-8655-996D5F495498")]
    public interface WMPEqualizerSettingsCtrl : IWMPEqualizerSettingsCtrl
    {
    }

    [ComImport]
    [CoClass(typeof(WMPLayoutSettingsClass))]
    [Guid("B2C2D18E-97AF-4B6A-A56B-2FFFF470FB81")]
    public interface WMPLayoutSettings : IWMPLayoutSettingsDispatch
    {
    }

    public interface WMPListBoxCtrl : IWMPListBoxCtrl
    {
    }

    public interface WMPPlaylistCtrl : IWMPPlaylistCtrl
    {
    }

    public interface WMPRegionalButton : IWMPRegionalButton, IWMPRegionalButtonEvents_Event
    {
    }

    public interface WMPRegionalButtonCtrl : IWMPRegionalButtonCtrl
    {
    }

    public interface WMPVideoSettingsCtrl : IWMPVideoSettingsCtrl
    {
    }
}
