using System;
using System.Globalization;
using System.Threading;
using System.Windows.Forms;
using AlnoLin.General;
using AlnoLin.General.Format;
using Xunit;

namespace AlnoLin.Tests
{
    public class FormatTests
    {
        [Fact]
        public void FieldEditShowsItsTypedValueFormattedAndFindsTheRequiredEmptyField()
        {
            CultureInfo saved = Thread.CurrentThread.CurrentCulture;
            Thread.CurrentThread.CurrentCulture = new CultureInfo("el-GR");
            try
            {
                var edits = new FieldEditCollection();
                FieldEdit price = edits.Add("Price", new TextBox(), TypeCode.Decimal);
                price.LenOfDecimalDigits = 3;
                price.SetValue("12,5");
                Assert.Equal(12.5m, price.GetValue());
                Assert.Equal("12,500", price.TextBox.Text);

                FieldEdit name = edits.Add("Name", new TextBox(), TypeCode.String);
                name.Action = FieldEditAction.MustHaveNonEmptyValue;
                name.SetValue("");
                Assert.Equal(1, edits.DisallowedEmptyValue(false));

                name.SetValue("Παπαδόπουλος");
                Assert.Equal(-1, edits.DisallowedEmptyValue(false));
            }
            finally
            {
                Thread.CurrentThread.CurrentCulture = saved;
            }
        }
    }
}
