namespace AlnoLin.WinControls
{
    /// <summary>
    /// 查询符号 默认相等关系
    /// </summary>
    public enum SelectRowFindOperator
    {
        /// <summary>
        /// 包含
        /// </summary>
        Like,
        /// <summary>
        /// Equal has value 1, so the zero value (default(SelectRowFindOperator), an unassigned
        /// field) is Like.
        /// </summary>
        Equal,
        /// <summary>
        /// 小于
        /// </summary>
        LessThan,
        /// <summary>
        /// 小于等于
        /// </summary>
        LessThanOrEqual,
        /// <summary>
        /// 大于
        /// </summary>
        GreaterThan,
        /// <summary>
        /// 大于等于
        /// </summary>
        GreaterThanOrEqual,
        /// <summary>
        /// 不等于
        /// </summary>
        NotEqual
    }
}
