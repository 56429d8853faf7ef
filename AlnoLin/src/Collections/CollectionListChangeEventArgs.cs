/*
 * Carries a collection change to event handlers: the action taken and the element involved. Both
 * are fixed in the constructor and exposed through read-only virtual properties that subclasses
 * may override.
 */
using System;


namespace AlnoLin.Collections
{
    public class CollectionListChangeEventArgs : EventArgs
    {
        #region "Constructors"
        public CollectionListChangeEventArgs(CollectionListChangeAction enuListAction, Object oListElement) : base()
        {
            renuListAction = enuListAction;
            // Stored as given with no null check, so ListElement can be null.
            roListElement = oListElement;
        }
        
        #endregion

        #region "Properties"
        private CollectionListChangeAction renuListAction;
        public virtual CollectionListChangeAction ListAction
        {
            get { return renuListAction; }
        }

        private Object roListElement;
        public virtual Object ListElement
        {
            get { return roListElement; }
        }
        #endregion
    }
}
