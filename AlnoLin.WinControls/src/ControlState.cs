namespace AlnoLin.WinControls
{
    /// <summary>
    /// 当前窗体的状态
    /// </summary>
    public enum ControlState
    {
        /// <summary>
        /// 查看
        /// </summary>
        View,
        /// <summary>
        /// 新增
        /// </summary>
        AddNew,
        /// <summary>
        /// 编辑
        /// </summary>
        Edit,
        /// <summary>
        /// 删除
        /// </summary>
        Delete,
        /// <summary>
        /// 不响应
        /// </summary>
        NotResponse
    }
}
