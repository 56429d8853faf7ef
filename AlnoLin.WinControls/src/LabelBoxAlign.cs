namespace AlnoLin.WinControls
{
    /// <summary>
    /// 提示信息对齐方式
    /// </summary>
    public enum LabelBoxAlign
    {
        /// <summary>
        /// 上面
        /// </summary>
        Top,
        /// <summary>
        /// 左对齐
        /// </summary>
        Left,
        /// <summary>
        /// 右对齐
        /// </summary>
        Right,
    }
}
