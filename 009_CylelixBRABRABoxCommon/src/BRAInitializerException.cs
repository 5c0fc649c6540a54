/*
 * Supplies the base exception with fourteen initialisation-error codes and messages in matching
 * order. Codes 502 to 512 cover loading the message file and message table, and codes 601 to 604
 * cover missing or unreadable files and CSV quoting errors.
 */
namespace Cylelix.BRA.BRABox.Common
{
    /// <summary>
    /// Initialisation (message catalogue loading, CSV reading) failed.
    /// </summary>
    public class BRAInitializerException : BRAException
    {
        /// <summary>
        /// 504 is absent, so from 505 on each code is one more than 502 plus its index. For
        /// example, 505 sits at index 2 and pairs with the message about invalid message-manager
        /// settings.
        /// </summary>
        private static readonly int[] CodeList = { 502, 503, 505, 506, 507, 508, 509, 510, 511, 512, 601, 602, 603, 604 };
        private static readonly string[] MessageList = {
            "メッセージが読み込まれていません。",
            "メッセージファイルのクローズに失敗しました。",
            "メッセージ管理の設定が不正です。",
            "メッセージファイルの行の読み込みに失敗しました。",
            "メッセージファイルの見出し行から付加項目数を設定できません。",
            "メッセージファイルに見出し行がありません。",
            "メッセージファイルの文字コードまたはパスが不正です。",
            "メッセージテーブルの読み込みに失敗しました。",
            "メッセージテーブルの付加項目列の指定が連続していません。",
            "メッセージテーブルの付加項目列の指定が重複しています。",
            "ファイルが見つかりません。",
            "ファイルの読み込みに失敗しました。",
            "CSVの引用符の位置が不正です。",
            "CSVの引用符が閉じられないままファイルが終了しました。" };

        internal override int[] myCodeList { get { return CodeList; } }
        internal override string[] myMessageList { get { return MessageList; } }

        public BRAInitializerException() : base() { }
        public BRAInitializerException(int code) : base(code) { }
        public BRAInitializerException(int code, string optionalMsg) : base(code, optionalMsg) { }
        public BRAInitializerException(int code, string optionalMsg, System.Exception inner) : base(code, optionalMsg, inner) { }
    }
}
