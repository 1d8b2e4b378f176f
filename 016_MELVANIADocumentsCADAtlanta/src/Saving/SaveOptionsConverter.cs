/*
 * Hands the factory to the shared converter and adds no behaviour of its own.
 */
using MELVANIA.Documents.Saving;

namespace MELVANIA.Documents.CAD.Atlanta.Saving
{
    public class SaveOptionsConverter : MELVANIA.Documents.Saving.SaveOptionsConverter
    {
        public SaveOptionsConverter(ISaveOptionsFactory saveOptionsFactory) : base(saveOptionsFactory)
        {
        }
    }
}
