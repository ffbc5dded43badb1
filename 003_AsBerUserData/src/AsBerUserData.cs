/*
 * Creates the SQLite user database under the machine-wide application data folder and defines its
 * tables by running SQL read from a text file in the program folder. It returns a success flag
 * with a message rather than throwing. An existing database is kept unless the caller asks for it
 * to be recreated.
 */
using System;
using System.IO;
using System.Data.SQLite;

namespace AsBerUserData
{
    public static class AsBerUserData
    {
        const string programDataSubFolderName = "RENBEDOR_Asphalt_Berechnung";
        const string dataBaseFileName = "UserData.sqlite";
        const string dataBaseDefinitionFileName = "UserDB.txt";

        /// <summary>
        /// On failure the message is the full exception text. Both "created" and "did already
        /// exist" count as success.
        /// </summary>
        public static (bool, string) CreateUserDB(bool deleteExistingDB = false)
        {
            string databasePath = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData),
                programDataSubFolderName, dataBaseFileName);

            // Example: with deleteExistingDB false and the file present, the method returns the
            // "did already exist" result without opening the file.
            if (deleteExistingDB || !File.Exists(databasePath))
            {
                // create user db and define its tables
                bool fileCreated = false;
                try
                {
                    string databaseFolderPath = Path.GetDirectoryName(databasePath);
                    if (!Directory.Exists(databaseFolderPath))
                        Directory.CreateDirectory(databaseFolderPath);

                    // fileCreated is set only after this call succeeds, so the catch deletes only
                    // a file this call made.
                    SQLiteConnection.CreateFile(databasePath);
                    fileCreated = true;

                    // define db
                    using (SQLiteConnection sqlcon = new SQLiteConnection(@"Data Source=" + databasePath))
                    {
                        // The definition file is resolved against the program folder.
                        string sqlCreateTable = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, dataBaseDefinitionFileName));
                        sqlcon.Open();

                        using (SQLiteCommand command = new SQLiteCommand(sqlCreateTable, sqlcon))
                        {
                            command.ExecuteNonQuery();
                        }
                    }

                    return (true, "The Database " + databasePath + " was succesfully created!");
                }
                catch (Exception e)
                {
                    // A failure after CreateFile removes the empty or partly defined database,
                    // so the next call creates it again.
                    if (fileCreated)
                    {
                        // Errors from this cleanup are swallowed, so the caller receives the
                        // original exception text.
                        try { File.Delete(databasePath); }
                        catch (Exception) { }
                    }
                    return (false, e.ToString());
                }
            }
            else
                return (true, "The Database " + databasePath + " did already exist!");
        }
    }
}
