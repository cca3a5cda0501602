namespace MSDBGrid {
    using System.Runtime.InteropServices;

    /// <summary>
    /// .NET face of the grid's DBGridEvents source interface. DBGridEvents_EventProvider
    /// implements it, turning each add and remove into an Advise and Unadvise.
    /// </summary>
    [ComEventInterface(typeof(DBGridEvents), typeof(DBGridEvents_EventProvider))]
    [ComVisible(false)]
    public interface DBGridEvents_Event {
    }
}
