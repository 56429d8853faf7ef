/*
 * Event data carrying up to three arbitrary values, all fixed at construction and exposed
 * read-only. The shorter constructors chain to the three-value one and pass null for the missing
 * values.
 */
using System;

namespace AlnoLin.General
{
   public class ValuesStoreEventArgs : System.EventArgs
	{
    /// <summary>
    /// Any value may be null. There is no way to tell an explicit null from an omitted value.
    /// </summary>
    public ValuesStoreEventArgs(Object obFirstValueToStore, Object obSecondValueToStore, Object obThirdValueToStore)
    {
      robFirstValueToStore = obFirstValueToStore;
      robSecondValueToStore = obSecondValueToStore;
      robThirdValueToStore = obThirdValueToStore;
    }
    //  -----------------------------------------------------------------------   
    public ValuesStoreEventArgs(Object obFirstValueToStore, Object obSecondValueToStore) : this(obFirstValueToStore, obSecondValueToStore, null as Object)
    {
    }
    //  -----------------------------------------------------------------------   
    public ValuesStoreEventArgs(Object obFirstValueToStore) : this(obFirstValueToStore, null as Object, null as Object)
    {
    }
    //  -----------------------------------------------------------------------   
	  #region Properties

    public Object FirstValueToStore
    {
  		// The object is returned as stored. Callers must cast it to the type the event raiser put
  		// in.
  		get
      {
          return robFirstValueToStore;
      }
  	}
    //  -----------------------------------------------------------------------   
    public Object SecondValueToStore
    {
	  	get
      {
        return robSecondValueToStore;
      }
	  }
    //  -----------------------------------------------------------------------   
    public Object ThirdValueToStore
    {
	  	get
      {
        return robThirdValueToStore;
      }
	  }
    #endregion Properties
    //  -----------------------------------------------------------------------   
    #region Private declarations
    private Object robFirstValueToStore;
    /// <summary>
    /// The second and third values stay null when the one- or two-argument constructors are used.
    /// </summary>
    private Object robSecondValueToStore;
    private Object robThirdValueToStore;
    #endregion Private declarations
    
   }
}
