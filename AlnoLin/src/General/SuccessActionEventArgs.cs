/*
 * Event data reporting whether an action succeeded, fixed at construction and exposed read-only.
 * Success and NotSuccess are shorthands for the true and false cases.
 */
using System;

namespace AlnoLin.General
{
   public class SuccessActionEventArgs : EventArgs
	{
    #region Usefull "Constructors"

    /// <summary>
    /// A new instance is created on each call, so handlers never share one object.
    /// </summary>
    public static SuccessActionEventArgs Success()
    {
      return new SuccessActionEventArgs(true);
    }
    //  -----------------------------------------------------------------------   
    public static SuccessActionEventArgs NotSuccess()
    {
      return new SuccessActionEventArgs(false);
    }
    #endregion Useful "Constructors"
    //  -----------------------------------------------------------------------   
    public SuccessActionEventArgs(bool boSuccessAction)
    {
      rboSuccessAction = boSuccessAction;
    }
  
	  #region Properties

    public bool SuccessAction
    {
	  	get {
        return rboSuccessAction;
      }
	  }
    #endregion Properties
    //  -----------------------------------------------------------------------   
    #region Private declarations
    private bool rboSuccessAction;
    #endregion Private declarations  
   }
}
