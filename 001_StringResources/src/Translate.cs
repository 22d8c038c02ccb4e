using System.Resources;
using System.Threading;
using System.Globalization;

namespace StringResources
{
    public class Translate
    {
        public string LanguageID;

        public Translate()
        {

        }

        /// <summary>
        /// Sets the calling thread's cultures as a lasting side effect.
        /// </summary>
        public string GetString(string TokenID)
        {
            // Set the CurrentCulture property to the specified language.
            Thread.CurrentThread.CurrentCulture = CultureInfo.CreateSpecificCulture(this.LanguageID);

            // Set the CurrentUICulture property of the current thread to the
            // specified language.
            Thread.CurrentThread.CurrentUICulture = new CultureInfo(this.LanguageID);

            // Bind ResourceManager object to specified .resources file.
            ResourceManager rm = new ResourceManager("StringResources.Strings", typeof(Translate).Assembly);
            // The culture is passed explicitly, so the lookup uses LanguageID even if the thread
            // settings change; missing tokens return null and missing cultures fall back to
            // neutral resources.
            return rm.GetString(TokenID, new CultureInfo(this.LanguageID));
        }
    }
}
