/*
 * Event data carrying one read-write cancel flag, which the parameterless constructor starts as
 * false and any handler receiving the arguments may change.
 */
using System;

namespace AlnoLin.General
{
  public class CancelEventArgs : EventArgs
	{
    public CancelEventArgs(bool bCancel)
    {
      this.Cancel = bCancel;
    }
    
    public CancelEventArgs() : this(false)
    {
    }
    
	  #region Properties

    public bool Cancel
    {
	  	get {
        return rbCancel;
      }
	  	set {
        rbCancel = value;
      }
	  }
    #endregion Properties
    //  -----------------------------------------------------------------------   

    #region Private declarations
    private bool rbCancel;
    #endregion Private declarations  
  }
}
