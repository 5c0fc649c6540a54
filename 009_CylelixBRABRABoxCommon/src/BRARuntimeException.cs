/*
 * Supplies the base exception with six runtime-failure codes, each paired by position with a
 * message. They cover conversion-table setup, string conversion, message retrieval, log output,
 * rounding a number and converting its rounded result.
 */
namespace Cylelix.BRA.BRABox.Common
{
    /// <summary>
    /// An unexpected failure while a library call runs.
    /// </summary>
    public class BRARuntimeException : BRAException
    {
        /// <summary>
        /// Codes 103 and 801 also appear in BRAResourceException and BRAIllegalArgumentException,
        /// where they have other meanings.
        /// </summary>
        private static readonly int[] CodeList = { 103, 104, 200, 801, 803, 804 };
        private static readonly string[] MessageList = {
            "変換テーブルの初期化に失敗しました。",
            "文字列の変換に失敗しました。",
            "メッセージの取得に失敗しました。",
            "ログの出力中にエラーが発生しました。",
            "数値の丸め処理に失敗しました。",
            "数値の丸め結果の変換に失敗しました。" };

        internal override int[] myCodeList { get { return CodeList; } }
        internal override string[] myMessageList { get { return MessageList; } }

        public BRARuntimeException() : base() { }
        public BRARuntimeException(int code) : base(code) { }
        public BRARuntimeException(int code, string optionalMsg) : base(code, optionalMsg) { }
        public BRARuntimeException(int code, string optionalMsg, System.Exception inner) : base(code, optionalMsg, inner) { }
    }
}
