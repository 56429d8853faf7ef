namespace AlnoLin.IO
{
    /// <summary>
    /// Value is fixed so a stored pole display choice keeps pointing at the same model.
    /// </summary>
    public enum PoleDisplays
    {
        VFD_LD220 = 0
    }

}
