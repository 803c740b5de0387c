/*
 * Exposes integer arithmetic as stateless web methods that share no state between calls. Add,
 * Subtract and Multiply use checked arithmetic, so a result outside the int range throws
 * OverflowException instead of wrapping.
 */
using System.Web;
using System.Web.Services;

namespace MathService
{
    /// <summary>
    /// Summary description for MathService.
    /// </summary>
    public partial class MathService : System.Web.Services.WebService
    {
        private System.ComponentModel.IContainer components = null;

        public MathService()
        {
            InitializeComponent();
        }

        private void InitializeComponent()
        {
        }

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        protected override void Dispose(bool disposing)
        {
            if (disposing)
                if (components != null)
                    components.Dispose();
            base.Dispose(disposing);
        }

        [WebMethod]
        public int Add(int a, int b)
        {
            // For example, Add(int.MaxValue, 1) throws rather than returning int.MinValue.
            return checked(a + b);
        }

        [WebMethod]
        public int Subtract(int A, int B)
        {
            return checked(A - B);
        }

        [WebMethod]
        public int Multiply(int A, int B)
        {
            return checked(A * B);
        }

        [WebMethod]
        public double Divide(int A, int B)
        {
            // Multiplying by 1.0 makes the division floating-point, so Divide(7, 2) returns 3.5,
            // not 3; a zero B gives infinity, or NaN when A is also zero, instead of throwing.
            return ((1.0 * A) / B);
        }

    }
}
