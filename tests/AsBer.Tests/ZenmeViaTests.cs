using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Drawing;
using System.Globalization;
using System.Linq;
using System.Reflection;
using System.Windows.Forms;
using Telerik.WinControls.UI;
using Xunit;
using ZenmeVia;
using ZenmeVia.Helpers;

namespace AsBer.Tests
{
    public class RadSpinEditorEnhancedTests : IDisposable
    {
        private readonly CultureInfo culture = CultureInfo.CurrentCulture;

        public RadSpinEditorEnhancedTests() => CultureInfo.CurrentCulture = new CultureInfo("de-AT");

        public void Dispose() => CultureInfo.CurrentCulture = culture;

        /// <summary>A key reaching the editor's text box as the user's would.</summary>
        private static KeyEventArgs Press(RadSpinEditorEnhanced editor, Keys key)
        {
            var e = new KeyEventArgs(key);
            typeof(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic | BindingFlags.Instance)
                .Invoke(editor.SpinElement.TextBoxItem.TextBoxControl, new object[] { e });
            return e;
        }

        [Fact]
        public void Return_CommitsTypedTextClampedToTheRange()
        {
            using (var editor = new RadSpinEditorEnhanced { DecimalPlaces = 2, Maximum = 100 })
            {
                editor.SpinElement.TextBoxItem.Text = "150";
                Assert.True(Press(editor, Keys.Return).SuppressKeyPress);
                Assert.Equal(100m, editor.Value);

                editor.SpinElement.TextBoxItem.Text = "12,5";
                Press(editor, Keys.Return);
                Assert.Equal(12.5m, editor.Value);

                // A partial entry keeps the value, with or without null input.
                editor.SpinElement.TextBoxItem.Text = "-";
                Press(editor, Keys.Return);
                Assert.Equal(12.5m, editor.Value);
                editor.EnableNullValueInput = true;
                editor.SpinElement.TextBoxItem.Text = "-";
                Press(editor, Keys.Return);
                Assert.Equal(12.5m, editor.NullableValue);
            }
        }

        [Fact]
        public void Return_OnEmptyTextGivesNoValueWithNullInputAndZeroWithout()
        {
            using (var editor = new RadSpinEditorEnhanced { EnableNullValueInput = true })
            {
                int changes = 0;
                editor.ValueChanged += (s, e) => changes++;
                editor.SpinElement.TextBoxItem.Text = "";
                Press(editor, Keys.Return);
                Assert.Null(editor.NullableValue);
                // The value stayed 0, so the editor raises ValueChanged itself.
                Assert.Equal(1, changes);

                editor.SpinElement.TextBoxItem.Text = "0";
                Press(editor, Keys.Return);
                Assert.Equal(0m, editor.NullableValue);
            }
            using (var editor = new RadSpinEditorEnhanced { Value = 7 })
            {
                editor.SpinElement.TextBoxItem.Text = "";
                Press(editor, Keys.Return);
                Assert.Equal(0m, editor.NullableValue);
            }
        }

        [Fact]
        public void DeleteOrBackspace_ClearsToNoValueOnlyWithNullInput()
        {
            using (var editor = new RadSpinEditorEnhanced { EnableNullValueInput = true, Value = 5 })
            {
                Press(editor, Keys.Delete);
                Assert.Null(editor.NullableValue);
                Assert.Equal("", editor.SpinElement.TextBoxItem.Text);
            }
            using (var editor = new RadSpinEditorEnhanced { Value = 5 })
            {
                Press(editor, Keys.Back);
                Assert.Equal(0m, editor.NullableValue);
            }
        }

        [Fact]
        public void DecimalKey_IsSwallowedOnlyWhenTheTextHasASeparator()
        {
            using (var editor = new RadSpinEditorEnhanced { DecimalPlaces = 2 })
            {
                editor.SpinElement.TextBoxItem.Text = "12";
                Assert.False(Press(editor, Keys.Decimal).SuppressKeyPress);
                editor.SpinElement.TextBoxItem.Text = "12,5";
                Assert.True(Press(editor, Keys.OemPeriod).SuppressKeyPress);
            }
        }
    }

    public class ObratorRadCheckedDropDownListTests
    {
        private class Analyse : INotifyPropertyChanged
        {
            private bool selected;

            public string Name { get; set; }

            public bool Selected
            {
                get => selected;
                set
                {
                    selected = value;
                    PropertyChanged?.Invoke(this, new PropertyChangedEventArgs(nameof(Selected)));
                }
            }

            public event PropertyChangedEventHandler PropertyChanged;
        }

        private static (ObratorRadCheckedDropDownList, List<Analyse>) Bound()
        {
            var list = new ObratorRadCheckedDropDownList { CheckedMember = "Selected", DisplayMember = "Name", TextBoxText = "MGU ausgewählt", FormatTextBoxWithColors = true };
            var data = new List<Analyse> { new Analyse { Name = "MGA 1", Selected = true }, new Analyse { Name = "MGA 2" }, new Analyse { Name = "MGA 3", Selected = true } };
            list.DataSource = data;
            return (list, data);
        }

        [Fact]
        public void Binding_ShowsTheCountOfCheckedObjectsInTheCheckedColours()
        {
            var (list, data) = Bound();
            using (list)
            {
                var box = list.CheckedDropDownListElement.AutoCompleteEditableAreaElement.AutoCompleteTextBox;
                Assert.Equal("2 MGU ausgewählt", box.Text);
                Assert.Equal(list.ColorItemsCheckedBack, box.BackColor);
                Assert.Equal(list.ColorItemsCheckedText, box.ForeColor);
                Assert.Same(data, list.DataSource);
            }
        }

        [Fact]
        public void Checks_AreWrittenToTheObjectsAndChangesOfTheObjectsAreShown()
        {
            var (list, data) = Bound();
            using (list)
            {
                var box = list.CheckedDropDownListElement.AutoCompleteEditableAreaElement.AutoCompleteTextBox;
                ((RadCheckedListDataItem)list.Items[1]).Checked = true;
                Assert.True(data[1].Selected);
                Assert.Equal("3 MGU ausgewählt", box.Text);

                foreach (Analyse analyse in data) analyse.Selected = false;
                Assert.Equal("0 MGU ausgewählt", box.Text);
                Assert.Empty(list.CheckedItems);
                Assert.Equal(list.ColorNoItemsCheckedBack, box.BackColor);
                Assert.Equal(list.ColorNoItemsCheckedText, box.ForeColor);
            }
        }

        [Fact]
        public void CheckAllItemsText_IsTheCheckAllEntrysText()
        {
            using (var list = new ObratorRadCheckedDropDownList())
            {
                Assert.Equal("Alle auswählen", list.CheckedDropDownListElement.CheckAllItem.Text);
                list.CheckAllItemsText = "Alle";
                Assert.Equal("Alle", list.CheckedDropDownListElement.CheckAllItem.Text);
            }
        }
    }

    public class TableLayoutPanelEnhancedTests
    {
        private static TableLayoutPanelEnhanced Table(out Label[] labels)
        {
            var table = new TableLayoutPanelEnhanced { ColumnCount = 2, RowCount = 3 };
            labels = new Label[6];
            for (int i = 0; i < 6; i++)
                table.Controls.Add(labels[i] = new Label { Text = "L" + i }, i % 2, i / 2);
            for (int i = 0; i < 3; i++) table.RowStyles.Add(new RowStyle(SizeType.Absolute, 20 + i));
            return table;
        }

        [Fact]
        public void DeleteRow_DisposesTheRowAndMovesTheRowsBelowUp()
        {
            using (TableLayoutPanelEnhanced table = Table(out Label[] labels))
            {
                table.DeleteRow(1);

                Assert.Equal(2, table.RowCount);
                Assert.Equal(2, table.RowStyles.Count);
                Assert.True(labels[2].IsDisposed && labels[3].IsDisposed);
                Assert.Same(labels[4], table.GetControlFromPosition(0, 1));
                Assert.Same(labels[5], table.GetControlFromPosition(1, 1));
                Assert.Same(labels[0], table.GetControlFromPosition(0, 0));
            }
        }

        [Fact]
        public void DeleteRow_PastTheLastRowChangesNothing()
        {
            using (TableLayoutPanelEnhanced table = Table(out Label[] labels))
            {
                table.DeleteRow(3);

                Assert.Equal(3, table.RowCount);
                Assert.Equal(6, table.Controls.Count);
            }
        }
    }

    public class NaturalStringComparerTests
    {
        [Fact]
        public void Compare_OrdersNumbersInTextByValue()
        {
            var names = new[] { "BK10", "bk2", "BK1A", "BK1", "BK2b" };

            Assert.Equal(new[] { "BK1", "BK1A", "bk2", "BK2b", "BK10" }, names.OrderBy(x => x, new NaturalStringComparer()));
        }
    }

    public class ObratorRadHelpersTests
    {
        [Fact]
        public void SaveFormSize_ThenLoadFormSize_RestoresSizeAndPlace()
        {
            using (var form = new Form { StartPosition = FormStartPosition.Manual, Location = new Point(40, 30), Size = new Size(640, 480) })
            using (var restored = new Form { StartPosition = FormStartPosition.Manual })
            {
                ObratorRadFormSettings settings = ObratorRadHelpers.SaveFormSize(form, 250);
                ObratorRadHelpers.LoadFormSize(settings, restored);

                Assert.Equal(new Size(640, 480), restored.Size);
                Assert.Equal(new Point(40, 30), restored.Location);
                Assert.Equal(FormWindowState.Normal, settings.FormWinState);
                Assert.Equal(250, settings.SplitterDistance);
                Assert.Equal(400, ObratorRadHelpers.SaveFormSize(form).SplitterDistance);
            }
        }

        [Fact]
        public void LoadFormSize_LeavesAPlaceOffEveryScreenAlone()
        {
            using (var form = new Form { StartPosition = FormStartPosition.Manual, Location = new Point(10, 20) })
            {
                ObratorRadHelpers.LoadFormSize(new ObratorRadFormSettings { FormLocation = new Point(-5000, -5000), FormSize = new Size(500, 400) }, form);

                Assert.Equal(new Point(10, 20), form.Location);
                Assert.Equal(new Size(500, 400), form.Size);
            }
        }
    }
}
