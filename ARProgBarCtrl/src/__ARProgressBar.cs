namespace ARProgBarCtrl {
    
    
    /// <summary>
    /// Source (event) dispinterface of the progress bar. Its IID is the connection point that
    /// __ARProgressBar_EventProvider.Init looks up. The control raises no events through it.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(4112)))]
    [System.Runtime.InteropServices.InterfaceTypeAttribute(System.Runtime.InteropServices.ComInterfaceType.InterfaceIsIDispatch)]
    [System.Runtime.InteropServices.GuidAttribute("CADDE846-C7ED-11D1-94D1-0000B43369D3")]
    public interface __ARProgressBar {
    }
}
