/*
 * Supplies the base exception with codes 101, 102 and 500, paired in order with messages for a
 * call made in the wrong state, an unset required property and a failed message-manager
 * initialisation.
 */
namespace Cylelix.BRA.BRABox.Common
{
    /// <summary>
    /// An object is not in a state in which the requested call can be made.
    /// </summary>
    public class BRAIllegalStateException : BRAException
    {
        /// <summary>
        /// Code 500 here means something different from code 500 in BRAIllegalArgumentException, so
        /// a code identifies its message only together with the exception type.
        /// </summary>
        private static readonly int[] CodeList = { 101, 102, 500 };
        private static readonly string[] MessageList = {
            "処理を実行できない状態です。",
            "必要なプロパティが設定されていません。",
            "メッセージ管理の初期化に失敗しました。" };

        internal override int[] myCodeList { get { return CodeList; } }
        internal override string[] myMessageList { get { return MessageList; } }

        public BRAIllegalStateException() : base() { }
        public BRAIllegalStateException(int code) : base(code) { }
        public BRAIllegalStateException(int code, string optionalMsg) : base(code, optionalMsg) { }
        public BRAIllegalStateException(int code, string optionalMsg, System.Exception inner) : base(code, optionalMsg, inner) { }
    }
}
