/*
 * Supplies the base exception with codes 0 and 1 and, at matching positions, messages for an
 * invalid configuration definition and an invalid configuration item value.
 */
namespace Cylelix.BRA.BRABox.Common
{
    /// <summary>
    /// A configuration key, value or configuration file is missing or wrong.
    /// </summary>
    public class BRAConfigurationException : BRAException
    {
        /// <summary>
        /// Adding a code means adding its message at the same index in MessageList, so that both
        /// arrays keep the same length and order.
        /// </summary>
        private static readonly int[] CodeList = { 0, 1 };
        private static readonly string[] MessageList = {
            "コンフィグレーションの定義が不正です。",
            "コンフィグ項目の設定値が不正です。" };

        /// <summary>
        /// Returns the shared static array itself, not a copy.
        /// </summary>
        internal override int[] myCodeList { get { return CodeList; } }
        internal override string[] myMessageList { get { return MessageList; } }

        public BRAConfigurationException() : base() { }
        public BRAConfigurationException(int code) : base(code) { }
        public BRAConfigurationException(int code, string optionalMsg) : base(code, optionalMsg) { }
        public BRAConfigurationException(int code, string optionalMsg, System.Exception inner) : base(code, optionalMsg, inner) { }
    }
}
