/*
 * Declares an empty public class with no fields, properties or methods.
 */
namespace IxleZa.Backup
{
    public class BackupRecordOne
    {
    }
}
