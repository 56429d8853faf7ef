using System.Linq;

namespace AlnoLin.Collections
{
    /// <summary>
    /// Represents types of collection operations.
    /// </summary>
    public enum CollectionListChangeAction
    {
        /// <summary>
        /// Numeric values are fixed; handlers may switch on them, so new actions should be appended
        /// rather than inserted.
        /// </summary>
        Add = 0,    // - Item added to collection.
        Change = 1, // - Item changed in collection.
        Remove = 2, // - Item removed from collection.
        Clear = 3,  // - All items removed from collection (Clear method called).
        Insert = Add,     // - Item inserted at an index (another name of Add).
        RemoveAll = Clear // - All items removed (another name of Clear).
    }
    /// <summary>
    /// Protype of the event.
    /// </summary>
    public delegate void CollectionListChangeEventHandler(object oSenter, CollectionListChangeEventArgs oEvArgs);

}
