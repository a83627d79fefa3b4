namespace VSLangProj
{
    // The project property enumerations that the property interfaces are typed with; the code
    // names none of their members.
    public enum prjCompare
    {
    }

    public enum prjHTMLPageLayout
    {
    }

    public enum prjOptionExplicit
    {
    }

    public enum prjOptionStrict
    {
    }

    public enum prjOriginatorKeyMode
    {
    }

    public enum prjOutputType
    {
    }

    public enum prjProjectType
    {
    }

    public enum prjScriptLanguage
    {
    }

    public enum prjStartAction
    {
    }

    public enum prjTargetSchema
    {
    }

    public enum prjWarningLevel
    {
    }

    public enum prjWebAccessMethod
    {
    }
}
