/*
 * A smart tag provider whose extension category is the smart-tag extension name and whose language
 * support is decided by an optional LanguageSupported event. With no subscribers, every language
 * is accepted. The IContainer constructor adds the instance to that container before creating the
 * private components container, which Dispose releases only when disposing is true.
 */
using System.ComponentModel;
namespace DevExpress.CodeRush.Core
{
	public class SmartTagProvider : SmartTagProviderBase
	{
		private System.ComponentModel.Container components;
		private LanguageSupportedEventHandler EventLanguageSupported;
		public SmartTagProvider()
		{
			InitializeComponent();
		}
		public SmartTagProvider(IContainer container)
		{
			container.Add(this);
			InitializeComponent();
		}
		private void InitializeComponent()
		{
			components = new System.ComponentModel.Container();
		}
		protected override void Dispose(bool disposing)
		{
			if (disposing && (components != null))
				components.Dispose();
			base.Dispose(disposing);
		}
		protected internal override string ExtensionCategory
		{
			get {return SmartTagServices.ExtensionName;}
		}
		public override bool IsLanguageSupported(string languageID)
		{
			LanguageSupportedEventArgs ea = GetLanguageSupportedArgs(languageID);
			// Handled starts as true, so with no subscribers the answer is yes; a handler must set
			// it to false to reject the language.
			ea.Handled = true;
			if (EventLanguageSupported != null)
				EventLanguageSupported(ea);
			return (ea.Handled);
		}

		[Category("Refactoring")]
		[Description("Handle this optional event if you want to restrict your smart tag to one or more programming languages. If you do not handle this event, your smart tag will be available in all programming languages.")]
		public event LanguageSupportedEventHandler LanguageSupported
		{
			add { EventLanguageSupported += value; }
			remove { EventLanguageSupported -= value; }
		}
	}
}
