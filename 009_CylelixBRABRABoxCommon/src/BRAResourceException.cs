namespace Cylelix.BRA.BRABox.Common
{
    /// <summary>
    /// A resource file the library reads (e.g. the era definition XML) cannot be read or is malformed.
    /// </summary>
    public class BRAResourceException : BRAException
    {
        private static readonly int[] CodeList = { 102, 103 };
        private static readonly string[] MessageList = {
            "リソースファイルの読み込みに失敗しました。",
            "リソースファイルの定義内容が不正です。" };

        internal override int[] myCodeList { get { return CodeList; } }
        internal override string[] myMessageList { get { return MessageList; } }

        public BRAResourceException() : base() { }
        public BRAResourceException(int code) : base(code) { }
        public BRAResourceException(int code, string optionalMsg) : base(code, optionalMsg) { }
        public BRAResourceException(int code, string optionalMsg, System.Exception inner) : base(code, optionalMsg, inner) { }
    }
}
