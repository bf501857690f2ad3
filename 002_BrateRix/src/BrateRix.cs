namespace BrateRix
{
    using System.Runtime.InteropServices;

    /// <summary>
    /// The component's coclass interface: its default interface and its events under the
    /// coclass's name. It shares IBrateRix's Guid, and "new" of it creates BrateRixClass.
    /// </summary>
    [ComImport, Guid("DEE82818-2696-4C5B-9026-7FFDFC599F52"), CoClass(typeof(BrateRixClass))]
    public interface BrateRix : IBrateRix, _IBrateRixEvents_Event
    {
    }

    /// <summary>
    /// The list coclass interface, returned by FilesToProcess and FilesToExclude.
    /// </summary>
    [ComImport, Guid("ED241687-15FA-490D-A84C-7F3371F5C5B0"), CoClass(typeof(BrateRixListClass))]
    public interface BrateRixList : IBrateRixList
    {
    }

    /// <summary>
    /// The items coclass interface that GetZipContents hands back.
    /// </summary>
    [ComImport, Guid("54D772AA-93B6-42E4-8666-F4603B420483"), CoClass(typeof(BrateRixItemsClass))]
    public interface BrateRixItems : IBrateRixItems
    {
    }

    /// <summary>
    /// The filters' base interface. It declares no members: the filter settings are reached
    /// through IBrateRixFilters__0100.
    /// </summary>
    [ComImport, Guid("D2D90E62-14FD-40B2-AA0C-5E637D7345F6"), TypeLibType(4160)]
    public interface IBrateRixFilters
    {
    }

    /// <summary>
    /// The filters coclass interface returned by the Filters property.
    /// </summary>
    [ComImport, Guid("D2D90E62-14FD-40B2-AA0C-5E637D7345F6")]
    public interface BrateRixFilters : IBrateRixFilters
    {
    }
}
