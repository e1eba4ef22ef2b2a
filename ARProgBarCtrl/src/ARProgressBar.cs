namespace ARProgBarCtrl {
    
    
    /// <summary>
    /// Coclass interface: new ARProgressBar() creates ARProgressBarClass. Its Guid is the default
    /// interface _ARProgressBar's.
    /// </summary>
    [System.Runtime.InteropServices.ComImport()]
    [System.Runtime.InteropServices.GuidAttribute("CADDE843-C7ED-11D1-94D1-0000B43369D3")]
    [System.Runtime.InteropServices.CoClassAttribute(typeof(ARProgressBarClass))]
    public interface ARProgressBar : _ARProgressBar, __ARProgressBar_Event {
    }
}
