namespace ARProgBarCtrl {
    
    
    /// <summary>
    /// Managed face of __ARProgressBar. It has no events to add or remove, because the source
    /// interface declares none; the runtime creates __ARProgressBar_EventProvider for it.
    /// </summary>
    [System.Runtime.InteropServices.ComVisibleAttribute(false)]
    [System.Runtime.InteropServices.TypeLibTypeAttribute(((short)(16)))]
    [System.Runtime.InteropServices.ComEventInterfaceAttribute(typeof(__ARProgressBar), typeof(__ARProgressBar_EventProvider))]
    public interface __ARProgressBar_Event {
    }
}
