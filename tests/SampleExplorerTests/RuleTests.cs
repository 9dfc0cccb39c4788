/*
 * Tests the add-in's parsing and storage rules without a host or a shown window. It covers how a
 * definition line splits into a CsvNode, how Csv turns window bounds into text and back, what the
 * advice tree holds, and how BCParameter reads a settings file, changes it and writes it back.
 */
using System.Drawing;
using System.IO;
using System.Linq;
using SampleExplorer;
using Xunit;

namespace SampleExplorerTests {
	public class RuleTests {
		[Fact]
		public void ADefinitionLineGivesLevelTextAndForASampleItsFolderName() {
			// The line's fields are split on tabs into level, text and folder name, and the
			// trailing "\n" is not kept in the folder name. A line with a folder name is a sample,
			// so IsText is true.
			CsvNode sample = new CsvNode("2\tフォームの基本\tForms01\n");
			Assert.Equal(new object[] { 2, "フォームの基本", "Forms01", true }, new object[] { sample.Level, sample.Text, sample.FileName, sample.IsText });
			// A heading has no folder name, so its FileName is empty, IsText is false and it
			// starts Collapsed.
			CsvNode heading = new CsvNode("1\t基本");
			Assert.Equal(new object[] { 1, "基本", "", false, CsvNode.Attr.Collapsed }, new object[] { heading.Level, heading.Text, heading.FileName, heading.IsText, heading.Attribute });

			// Empty lines and lines starting with "@" count as comments. IsLevel accepts only
			// positive whole numbers, so "0", "-1" and "x" all fail.
			Assert.True(CsvNode.IsComment("") && CsvNode.IsComment("@memo") && !CsvNode.IsComment("1\tx"));
			Assert.True(CsvNode.IsLevel("3"));
			Assert.False(CsvNode.IsLevel("0") || CsvNode.IsLevel("-1") || CsvNode.IsLevel("x"));
		}

		[Fact]
		public void BoundsGoToTextAndBackAndAnythingElseReadsAsNoPosition() {
			Assert.Equal("10,20,300,200", Csv.BoundsToString(new Rectangle(10, 20, 300, 200)));
			Assert.Equal(new Rectangle(10, 20, 300, 200), Csv.StringToBounds("10,20,300,200"));
			// An empty field or a missing fourth field does not give a partial rectangle: every
			// member becomes -1.
			Assert.Equal(new Rectangle(-1, -1, -1, -1), Csv.StringToBounds("10,,300,200"));
			Assert.Equal(new Rectangle(-1, -1, -1, -1), Csv.StringToBounds("10,20,300"));
			Assert.Equal(new Rectangle(-1, -1, -1, -1), Csv.StringToBounds(""));
			// RemoveEnd takes off only one trailing "\n", so "a\n\n" keeps one of them, and text
			// without that ending is left unchanged.
			Assert.Equal("a\n", Csv.RemoveEnd("a\n\n", "\n"));
			Assert.Equal("a", Csv.RemoveEnd("a", "\n"));
		}

		[Fact]
		public void TheAdviceTreeHoldsOnlyTheAdviceHeading() {
			using (CsvTree tree = new CsvTree()) {
				tree.Nodes.Add(new CsvNode("1\told"));
				tree.Advice();
				CsvNode advice = (CsvNode)tree.Nodes.Cast<System.Windows.Forms.TreeNode>().Single();
				Assert.Equal(Inc.noFileAdvice, "1\t" + advice.Text + "\n");
				Assert.False(advice.IsText);
				// The advice node is a heading, so it names no sample.
				Assert.Equal("", tree.SelectedName);
			}
		}

		[Fact]
		public void AParameterFileIsReadAndChangedAndWrittenBackInItsOrder() {
			string path = Path.GetTempFileName();
			// Keys end in an index: String1 is the definition file, Value2 the open filter index,
			// Bounds1 the main window. WordWrap is missing and reads as false.
			File.WriteAllText(path, "String1=/data/list.dat\nValue2=3\nBounds1=10,20,300,200\n");
			BCParameter settings = new BCParameter(path);
			Assert.Equal("/data/list.dat", settings.DataFileName);
			Assert.Equal(3, settings.OpenFilterIndex);
			Assert.False(settings.WordWrap);
			using (System.Windows.Forms.Form form = new System.Windows.Forms.Form()) {
				settings.SetWindowPos(form, BCParameter.idxOfMainWindow, false);
				Assert.Equal(new Rectangle(10, 20, 300, 200), form.Bounds);
				// No Bounds2 line exists yet, and the form keeps the bounds the previous call gave
				// it.
				settings.SetWindowPos(form, BCParameter.idxOfViewWindow, false);
				Assert.Equal(new Rectangle(10, 20, 300, 200), form.Bounds);
				form.Bounds = new Rectangle(5, 6, 200, 100);
				// With true, the form's current bounds are saved under the viewer's index; they
				// show up as the new Bounds2 line.
				settings.SetWindowPos(form, BCParameter.idxOfViewWindow, true);
			}
			settings.DataFileName = "/data/other.dat";
			settings.WordWrap = true;
			settings.ToFile(path, true);
			// Lines already in the file keep their places and values, and the new keys are
			// appended in the order they were set: Bounds2 from the save, then Value3=1 for
			// WordWrap being true.
			Assert.Equal("String1=/data/other.dat\nValue2=3\nBounds1=10,20,300,200\nBounds2=5,6,200,100\nValue3=1\n", File.ReadAllText(path));
			Assert.Equal("/data/other.dat", new BCParameter(path).DataFileName);
			File.Delete(path);
			// Once the file is deleted, reading it gives the defaults: an empty file name and a
			// filter index of 0.
			Assert.Equal(new object[] { "", 0 }, new object[] { new BCParameter(path).DataFileName, new BCParameter(path).OpenFilterIndex });
		}
	}
}
