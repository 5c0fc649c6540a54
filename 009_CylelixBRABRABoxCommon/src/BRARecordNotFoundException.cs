/*
 * Supplies the base exception with a single code, 0, paired with a message saying that no matching
 * record exists, so every instance of this type carries the same kind of failure.
 */
namespace Cylelix.BRA.BRABox.Common
{
    /// <summary>
    /// A record a data layer looks for does not exist.
    /// </summary>
    public class BRARecordNotFoundException : BRAException
    {
        private static readonly int[] CodeList = { 0 };
        private static readonly string[] MessageList = { "該当するレコードが存在しません。" };

        internal override int[] myCodeList { get { return CodeList; } }
        internal override string[] myMessageList { get { return MessageList; } }

        public BRARecordNotFoundException() : base() { }
        /// <summary>
        /// Passes the code on to the base class unchanged, although this type defines only code 0.
        /// </summary>
        public BRARecordNotFoundException(int code) : base(code) { }
        public BRARecordNotFoundException(int code, string optionalMsg) : base(code, optionalMsg) { }
        public BRARecordNotFoundException(int code, string optionalMsg, System.Exception inner) : base(code, optionalMsg, inner) { }
    }
}
