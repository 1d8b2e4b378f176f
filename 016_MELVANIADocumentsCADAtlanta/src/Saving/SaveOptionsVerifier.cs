/*
 * Verifies CAD SaveOptions using the base verifier. The factory-taking constructor wraps the
 * factory in a new SaveOptionsConverter and chains to the converter-taking constructor.
 */
using MELVANIA.Documents.Saving;
using SaveOptions = MELVANIA.Documents.CAD.Atlanta.Saving.SaveOptions;

namespace MELVANIA.Documents.CAD.Atlanta.Saving
{
    public class SaveOptionsVerifier : SaveOptionsVerifierBase<SaveOptions>
    {
        public SaveOptionsVerifier(ISaveOptionsFactory saveOptionsFactory) : this(new SaveOptionsConverter(
                                                                                          saveOptionsFactory))
        {
        }

        public SaveOptionsVerifier(ISaveOptionsConverter saveOptionsConverter) : base(saveOptionsConverter)
        {
        }
    }
}
