/*
 * Supplies the base exception with twenty argument-error codes and their messages, kept in
 * matching order. Codes 442 to 501 cover null strings, unknown message IDs and bad insert values.
 * Codes 520 to 529 cover date formatting and parsing, 540 to 546 cover number formatting and
 * rounding, and 800 and 801 cover null or out-of-range arguments in general.
 */
namespace Cylelix.BRA.BRABox.Common
{
    /// <summary>
    /// An argument (input value, pattern, identifier) given to a library call is not acceptable.
    /// </summary>
    public class BRAIllegalArgumentException : BRAException
    {
        /// <summary>
        /// The codes skip numbers such as 524 and 527, so a code and its position differ: 525 is
        /// the eighth entry and pairs with the eighth message, about a null string given for
        /// parsing.
        /// </summary>
        private static readonly int[] CodeList = {
            442, 500, 501,
            520, 521, 522, 523, 525, 526, 528, 529,
            540, 541, 542, 543, 544, 545, 546,
            800, 801 };
        private static readonly string[] MessageList = {
            "文字列としてnullが指定されました。",
            "指定されたメッセージIDは定義されていません。",
            "メッセージへの埋め込み文字列の指定が不正です。",
            "日付フォーマットのパターンが不正です。",
            "入力文字列が日付フォーマットに合いません。",
            "日付時刻の値が範囲外、もしくは実在しません。",
            "日付時刻の値の間に不整合があります。",
            "解析対象の文字列としてnullが指定されました。",
            "日付書式属性の値が不正です。",
            "年度に対応する西暦年が範囲外です。",
            "日付の値が処理できる範囲外です。",
            "数値フォーマットのパターンが不正です。",
            "入力文字列が数値フォーマットに合いません。",
            "数値の桁数が最大桁数を超えています。",
            "数値の演算に失敗しました。",
            "数値としてnullが指定されました。",
            "丸めモードの指定が不正です。",
            "記号の指定が不正です。",
            "引数にnull値が指定されました。",
            "引数の値が範囲外です。" };

        internal override int[] myCodeList { get { return CodeList; } }
        internal override string[] myMessageList { get { return MessageList; } }

        public BRAIllegalArgumentException() : base() { }
        public BRAIllegalArgumentException(int code) : base(code) { }
        public BRAIllegalArgumentException(int code, string optionalMsg) : base(code, optionalMsg) { }
        public BRAIllegalArgumentException(int code, string optionalMsg, System.Exception inner) : base(code, optionalMsg, inner) { }
    }
}
