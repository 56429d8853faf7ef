namespace AlnoLin.IO
{
    /// <summary>
    /// Values are fixed so a stored scale choice keeps pointing at the same model.
    /// </summary>
    public enum Scales
    {
        Elicom = 0,
        Vedia_VDS = 1,
        // Another name of the first model: Scale reads Uwe beside Vedia_VDS, "both known models".
        Uwe = Elicom
    }

}
