/*
 * Two placement choices; Bottom comes first, so default(SelectRowGridAlign) is Bottom.
 */
namespace AlnoLin.WinControls
{
    public enum SelectRowGridAlign
    {
        Bottom,
        Top
    }
}
