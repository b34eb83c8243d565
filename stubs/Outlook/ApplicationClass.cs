/*
 * Stand-in for the COM activation of Outlook.Application, compiled into Interop.Outlook (020), since
 * there is no COM here. `New Outlook.Application` (008 OutlookClass) makes this class through the
 * interface's CoClass; it hands every call to the Outlook stand-in that CreateObject finds for the
 * ProgId "Outlook.Application" (the class of the program whose ProgId attribute names it), the
 * same object 006 MailGestoreDiDefaultClass gets with CreateObject("Outlook.Application").
 */
namespace Outlook
{
    public class ApplicationClass : Application
    {
        private readonly Application server = (Application)Microsoft.VisualBasic.Interaction.CreateObject("Outlook.Application");

        public string Version => server.Version;

        public NameSpace GetNamespace(string Type) => server.GetNamespace(Type);

        public object CreateItem(OlItemType ItemType) => server.CreateItem(ItemType);
    }
}
