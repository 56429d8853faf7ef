namespace AlnoLin.IO
{
    /// <summary>
    /// Value is fixed so a stored pole display choice keeps pointing at the same model.
    /// </summary>
    public enum PoleDisplays
    {
        VFD_LD220 = 0,
        // Other names of the same model: the display code reads VscomVp600, the VB program sets
        // ttrs220 (or 0).
        VscomVp600 = VFD_LD220,
        ttrs220 = VFD_LD220
    }

}
