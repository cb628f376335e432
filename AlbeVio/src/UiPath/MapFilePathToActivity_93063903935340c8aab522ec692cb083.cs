/*
 * Resolves a relative workflow file path to a new activity instance, or null when unrecognized.
 */
namespace UiPath
{
    public static class MapFilePathToActivity_93063903935340c8aab522ec692cb083
    {
        public static System.Activities.Activity MapFilePathToActivity(string relativePath)
        {
            // Ordinal, case-sensitive equality: a differently cased name or a path with folders
            // returns null.
            if (relativePath == "GetEmailSignature.xaml")
            {
                return new AlbeVio.GetEmailSignature();
            }
            
            return null;
        }
    }
}
