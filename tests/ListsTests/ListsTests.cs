/*
 * xUnit tests that drive the fclsLists form by clicking its buttons and checking the album list
 * box. Each test creates and shows the form inside a using block, so the form is disposed
 * afterward. The last test captures Debug output in a StringWriter.
 */
using System.Diagnostics;
using System.IO;
using System.Linq;
using Xunit;

// The forms share one X display under Mono, so the tests run one at a time.
[assembly: CollectionBehavior(DisableTestParallelization = true)]

namespace Lists
{
	public class ListsTests
	{
		[Fact]
		public void AddAndRemoveChangeOnlyDarkSideOfTheMoon()
		{
			using (var form = new fclsLists())
			{
				form.Show();
				Assert.Equal(6, form.lstPinkFloydAlbums.Items.Count);
				Assert.Equal(6, form.cboColors.Items.Count);
				form.btnAddItem.PerformClick();
				form.btnAddItem.PerformClick();
				// Exactly 2 copies after two clicks means the starting six items hold none.
				Assert.Equal(2, form.lstPinkFloydAlbums.Items.Cast<object>().Count(item => (string)item == "Dark Side of the Moon"));
				form.btnRemoveItem.PerformClick();
				Assert.Equal(7, form.lstPinkFloydAlbums.Items.Count);
				form.btnRemoveItem.PerformClick();
				form.btnRemoveItem.PerformClick();
				// Two more clicks take 7 only to 6, so one of them removes nothing.
				Assert.Equal(6, form.lstPinkFloydAlbums.Items.Count);
				Assert.Equal("Atom Heart Mother", form.lstPinkFloydAlbums.Items[0]);
			}
		}

		[Fact]
		public void ClearListEmptiesTheList()
		{
			using (var form = new fclsLists())
			{
				form.Show();
				form.btnClearList.PerformClick();
				Assert.Empty(form.lstPinkFloydAlbums.Items);
			}
		}

		[Fact]
		public void ShowSelectedWritesTheItemAndItsIndexOrMinusOne()
		{
			var output = new StringWriter();
			var listener = new TextWriterTraceListener(output);
			Debug.Listeners.Add(listener);
			using (var form = new fclsLists())
			{
				form.Show();
				form.btnShowItem.PerformClick();
				form.lstPinkFloydAlbums.SelectedIndex = 3;
				form.btnShowItem.PerformClick();
			}
			// Detaching the listener keeps later Debug output out of this buffer.
			Debug.Listeners.Remove(listener);
			// Removing carriage returns makes line endings match on any platform. Unselected gives
			// "" and -1, index 3 gives "Animals" and 3, and the final newline leaves a trailing
			// "".
			Assert.Equal(new[] { "", "-1", "Animals", "3", "" }, output.ToString().Replace("\r", "").Split('\n'));
		}
	}
}
