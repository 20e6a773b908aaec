/*
 * Wraps the WebAii browser manager in a chain of page objects. The Pages property builds a page
 * bound to the active browser's Find at a fixed local URL. The page finds the Silverlight plugin
 * object in the host div and wraps that app's visual find. The app then resolves the first
 * combobox under LayoutRoot. Every property read repeats its lookup, so only the manager is held
 * as state.
 */
using ArtOfTest.WebAii;
using ArtOfTest.WebAii.Controls;
using ArtOfTest.WebAii.Controls.HtmlControls;
using ArtOfTest.WebAii.Core;
using ArtOfTest.WebAii.Silverlight;
using ArtOfTest.WebAii.Silverlight.UI;
using ArtOfTest.WebAii.TestTemplates;

namespace Combobox
{
	public class Pages 
	{
		private Manager _manager;
		public Pages(Manager manager) 
		{
			_manager = manager;
		}
		
		public SilverlightApplicationPage SilverlightApplication
		{
			get
			{
				// A new page object is built on each read, bound to whichever browser is active at
				// that moment.
				return new SilverlightApplicationPage("http://localhost:9595/SilverlightApplicationTestPage.html", _manager.ActiveBrowser.Find);
			}
		}
		
		public class SilverlightApplicationPage : HtmlPage
		{
			public SilverlightApplicationPage(string url, Find find) : 
					base(url, find)
			{
			}
			
			public SilverlightAppElement SilverlightApp
			{
				get
				{
					// The chained criteria find the object tag beneath the div whose id is
					// silverlightControlHost.
					HtmlControl parent = Get<HtmlControl>(new string[] { @"tagname=div", @"id=silverlightControlHost", @"|", @"tagname=object" });
					// The plugin's position among the browser's Silverlight apps picks which app's
					// VisualFind is wrapped on the next line.
					int httpIndex = SilverlightAppFinder.GetSilverlightAppIndex(parent.OwnerBrowser, parent);
					return new SilverlightAppElement(SilverlightAppFinder.SilverlightApps(parent.OwnerBrowser)[httpIndex].Find);
				}
			}
			
			public  class SilverlightAppElement : XamlElementContainer
			{
				public SilverlightAppElement(VisualFind find) : 
						base(find)
				{
				}
				public ExpressionDefinitions Expressions
				{
					get
					{
						return new ExpressionDefinitions();
					}
				}

				public ComboBox Item0Combobox
				{
					get
					{
						// These criteria match the Item0Combobox expression in
						// ExpressionDefinitions, so a change to one should be made in both.
						return Get<ComboBox>( new string[] { @"XamlTag=grid", @"name=LayoutRoot", @"|", @"XamlPath=/combobox[0]" } );
					}
				}
				
				public class ExpressionDefinitions
				{
					public XamlFindExpression Item0Combobox = new XamlFindExpression(new string[] { @"XamlTag=grid", @"name=LayoutRoot", @"|", @"XamlPath=/combobox[0]"});
				}
			}
		}
	}
}
