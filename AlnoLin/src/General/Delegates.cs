/*
 * Declares four event handler delegate signatures, each taking the raising object and an
 * event-argument object of its own type.
 */
namespace AlnoLin.General
{
    public delegate void CancelEventHandler(object sender, CancelEventArgs e);
    public delegate void SuccessActionEventHandler(object sender, SuccessActionEventArgs e);
    public delegate void ValuesStoreEventHandler(object sender, ValuesStoreEventArgs e);

    public delegate void CancelValueEventHandler(object sender, CancelValueEventArgs e);

}
