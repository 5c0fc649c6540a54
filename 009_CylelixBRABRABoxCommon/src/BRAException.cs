/*
 * Abstract base for coded exceptions: a subclass supplies parallel arrays of codes and messages,
 * and each coded constructor finds the given code's position in the code array once and stores it.
 * Message, Code and ToString later check the stored code and position, throw a SystemException if
 * either is negative, and read the message at that position. The parameterless constructor leaves
 * the exception uncoded, so Message returns null, Code returns -1 and ToString yields only the
 * type name. Every instance records its local creation time.
 */
namespace Cylelix.BRA.BRABox.Common
{
    public abstract class BRAException : System.Exception
    {
        private string _OptionalMessage;
        private System.DateTime _CreationTime;
        private int _CodeIndex;
        private int _Code;
        /// <summary>
        /// Set by every constructor that takes a code, even one missing from the list, so a bad
        /// code only fails when it is read.
        /// </summary>
        private bool _CodeSetted;

        public override string Message
        {
            get
            {
                if (_CodeSetted)
                {
                    CheckCode();
                    return myMessageList[_CodeIndex];
                }
                else
                {
                    return null;
                }
            }
        }
        public int Code
        {
            get
            {
                if (_CodeSetted)
                {
                    CheckCode();
                    return _Code;
                }
                else
                {
                    return -1;
                }
            }
        }
        public string CreationTime
        {
            get
            {
                // The '/' and ':' separators in a custom format follow the current culture, so the
                // output can vary by machine.
                string DateFormat = "yyyy/MM/dd HH:mm:ss.fff";
                return _CreationTime.ToString(DateFormat);
            }
        }
        public System.DateTime CreationTime_ToDate
        {
            get
            {
                return _CreationTime;
            }
        }
        public string OptionalMessage
        {
            get
            {
                return _OptionalMessage;
            }
        }

        /// <summary>
        /// Parallel arrays: the message for myCodeList[i] is myMessageList[i], so both must have
        /// matching order and length.
        /// </summary>
        internal abstract int[] myCodeList { get; }
        internal abstract string[] myMessageList { get; }

        /// <summary>
        /// Linear scan returning the first matching index, or -1 if absent; with duplicates the
        /// earliest wins, e.g. list {10, 20} and code 20 gives 1.
        /// </summary>
        private int SeekCodePosition(int code)
        {
            for (int Index = 0; Index <= myCodeList.Length - 1; Index++)
            {
                if (myCodeList[Index] == code)
                {
                    return Index;
                }
            }
            return -1;
        }

        public BRAException()
        {
            _OptionalMessage = "";
            _CodeIndex = -1;
            _Code = -1;
            _CreationTime = System.DateTime.Now;
            _CodeSetted = false;
        }

        public BRAException(int code)
        {
            _OptionalMessage = "";
            _CodeIndex = -1;
            _Code = -1;
            _CreationTime = System.DateTime.Now;
            _Code = code;
            // Runs during base construction, so the subclass's myCodeList is read before the
            // subclass constructor body runs.
            _CodeIndex = SeekCodePosition(code);
            _CodeSetted = true;
        }

        public BRAException(int code, string optionalMsg)
        {
            _OptionalMessage = "";
            _CodeIndex = -1;
            _Code = -1;
            _CreationTime = System.DateTime.Now;
            _Code = code;
            _CodeIndex = SeekCodePosition(code);
            _OptionalMessage = optionalMsg;
            _CodeSetted = true;
        }

        public BRAException(int code, string optionalMsg, System.Exception inner) : base("", inner)
        {
            _OptionalMessage = "";
            _CodeIndex = -1;
            _Code = -1;
            _CreationTime = System.DateTime.Now;
            _Code = code;
            _CodeIndex = SeekCodePosition(code);
            _OptionalMessage = optionalMsg;
            _CodeSetted = true;
        }

        /// <summary>
        /// Negative or unlisted codes are not rejected when the exception is built; they surface
        /// here when Message, Code or ToString is read.
        /// </summary>
        private void CheckCode()
        {
            if (_Code < 0 || _CodeIndex < 0)
            {
                throw new System.SystemException("BRAIllegalArgumentException: エラーコードを正しく指定願います。This is a message from BRAExceptionClassGenerator.");
            }
        }

        public override string ToString()
        {
            if (_CodeSetted)
            {
                CheckCode();
                string preOptionalMsg = "";
                if (!string.IsNullOrEmpty(_OptionalMessage))
                {
                    preOptionalMsg = ": " + _OptionalMessage;
                }
                if (this.InnerException == null)
                {
                    // For a subclass X with code 20 mapped to "Timeout" and optional message
                    // "disk", this gives "X: [20]Timeout: disk".
                    return this.GetType().Name + ": [" + _Code + "]" + myMessageList[_CodeIndex] + preOptionalMsg;
                }
                else
                {
                    // The inner exception's type name and message are appended with no separator
                    // after the optional message.
                    return this.GetType().Name + ": [" + _Code + "]" + myMessageList[_CodeIndex] + preOptionalMsg + this.InnerException.GetType().Name + this.InnerException.Message;
                }
            }
            else
            {
                return this.GetType().Name;
            }
        }
    }
}
