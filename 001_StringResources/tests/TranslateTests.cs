/*
 * Checks that Translate returns the caption for the set language, falls back to English for
 * another language, and returns null for unknown tokens.
 */
using StringResources;
using Xunit;

public class TranslateTests
{
    /// <summary>
    /// Builds a new Translate per call, setting LanguageID before GetString.
    /// </summary>
    static string Get(string languageID, string tokenID)
    {
        return new Translate { LanguageID = languageID }.GetString(tokenID);
    }

    [Fact]
    public void GivesTheCaptionOfTheLanguage()
    {
        Assert.Equal("Abbrechen", Get("de-DE", "CANCEL"));
    }

    [Fact]
    public void FallsBackToEnglishAndGivesNullForAnUnknownToken()
    {
        Assert.Equal("Cancel", Get("ja-JP", "CANCEL"));
        Assert.Null(Get("de-DE", "NO_SUCH_TOKEN"));
    }
}
