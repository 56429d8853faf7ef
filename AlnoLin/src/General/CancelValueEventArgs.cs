/*
 * Event data that adds a fixed pair of old and new values to the cancel flag, so a handler can
 * inspect a pending change and set Cancel. Both values are read-only once constructed.
 */
using System;

namespace AlnoLin.General
{
  public class CancelValueEventArgs : CancelEventArgs
	{
    /// <summary>
    /// Chains to the parameterless base constructor, so Cancel starts false here.
    /// </summary>
    public CancelValueEventArgs(object obOldValue, object obNewValue)
    {
      robOldValue = obOldValue;
      robNewValue = obNewValue;
    }
    
    public CancelValueEventArgs(object obOldValue, object obNewValue, bool boCancel) : base(boCancel)
    {
      robOldValue = obOldValue;
      robNewValue = obNewValue;
    }
    
    #region Properties

    public Object OldValue
    {
      get
      {
	  	    return robOldValue;
      }
	  }
    //  --------------------------------------------------------------------------
    public Object NewValue
    {
      get
      {
	  	    return robNewValue;
      }
	  }
    #endregion Properties
    #region Private declarations
    private Object robOldValue;
    private Object robNewValue;
    #endregion Private declarations
   }
}
