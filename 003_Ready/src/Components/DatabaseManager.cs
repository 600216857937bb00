/*
 * Stores a sound library in an SQLite file under the application data folder: one table holds
 * per-file metadata, tag text and waveform blobs, and another pairs each library root with its
 * scanned directories. Init must run first, because it builds the connection string and creates
 * both tables; until then the write helpers return false and SelectSounds returns an empty list.
 * Every operation opens its own short-lived connection, and the insert and delete paths group
 * their statements in one transaction that is rolled back as a whole on error, with the message
 * shown in a message box. The two searches build a WHERE clause, run SelectSounds on a worker
 * thread and report through OnSearchBegin and OnSearchEnd, and they share one busy flag so a
 * search requested while another is pending is dropped. Successful directory inserts, and every
 * directory delete, raise OnUpdateDirectories.
 */
using Ready.Models;
using System;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text;
using System.Threading.Tasks;
using System.Windows;

namespace Ready.Components
{
    public static class DatabaseManager
    {
        /// <summary>
        /// Raised with a null sender and null args before the search clause is built, on the thread
        /// that called the search.
        /// </summary>
        public static event EventHandler OnSearchBegin;
        /// <summary>
        /// Raised after the query finishes with the list SelectSounds returned, which is empty when
        /// nothing matched, when Init has not run or when the query failed before any row was read.
        /// </summary>
        public static event SearchEndHandler OnSearchEnd;
        public delegate void SearchEndHandler(List<SoundModel> models);

        /// <summary>
        /// Raised with a null sender and null args after InsertDirectories commits, and after every
        /// DeleteDirectories call.
        /// </summary>
        public static event EventHandler OnUpdateDirectories;

        /// <summary>
        /// Created by Init inside the folder returned by Utility.GetApplicationDataFolderPath.
        /// </summary>
        private static readonly string DATABASE_FILE_NAME = "Ready.db";

        /// <summary>
        /// The column order in CheckTable is relied on by position: InsertSounds uses VALUES
        /// without a column list and SelectSounds reads by index, so a column added or moved must
        /// be matched in both places.
        /// </summary>
        private static readonly string TABLE_LIBRARYSOUND = "LIBRARYSOUND_TABLE_1";
        private static readonly string COLUMN_LIBRARYSOUND_LIBRARYROOT = "LibraryRoot";
        private static readonly string COLUMN_LIBRARYSOUND_DIRECTORYNAME = "DirectoryName";
        private static readonly string COLUMN_LIBRARYSOUND_FILENAME = "FileName";
        private static readonly string COLUMN_LIBRARYSOUND_DATEMODIFIED = "DateModified";
        private static readonly string COLUMN_LIBRARYSOUND_TYPENAME = "TypeName";
        private static readonly string COLUMN_LIBRARYSOUND_FILESIZE = "FileSize";
        private static readonly string COLUMN_LIBRARYSOUND_BITDEPTH = "BitDepth";
        private static readonly string COLUMN_LIBRARYSOUND_BITRATE = "BitRate";
        private static readonly string COLUMN_LIBRARYSOUND_SAMPLERATE = "SampleRate";
        private static readonly string COLUMN_LIBRARYSOUND_CHANNELS = "Channels";
        private static readonly string COLUMN_LIBRARYSOUND_DURATION = "Duration";
        private static readonly string COLUMN_LIBRARYSOUND_TITLE = "Title";
        private static readonly string COLUMN_LIBRARYSOUND_ARTIST = "Artist";
        private static readonly string COLUMN_LIBRARYSOUND_ALBUM = "Album";
        private static readonly string COLUMN_LIBRARYSOUND_ALBUMARTIST = "AlbumArtist";
        private static readonly string COLUMN_LIBRARYSOUND_GENRE = "Genre";
        private static readonly string COLUMN_LIBRARYSOUND_DISC = "Disc";
        private static readonly string COLUMN_LIBRARYSOUND_TRACK = "Track";
        private static readonly string COLUMN_LIBRARYSOUND_YEAR = "Year";
        private static readonly string COLUMN_LIBRARYSOUND_COMMENT = "Comment";
        private static readonly string COLUMN_LIBRARYSOUND_SEARCHTEXT = "SearchText";
        /// <summary>
        /// These three columns hold byte blobs, and their names also serve as the parameter names
        /// in InsertSounds.
        /// </summary>
        private static readonly string COLUMN_LIBRARYSOUND_WAVEMAXVALUES = "WaveMaxValues";
        private static readonly string COLUMN_LIBRARYSOUND_WAVEMINVALUES = "WaveMinValues";
        private static readonly string COLUMN_LIBRARYSOUND_WAVEPOWERVALUES = "WavePowerValues";

        /// <summary>
        /// Pairs a library root with a directory path; rows are not unique, so inserting the same
        /// pair twice keeps both.
        /// </summary>
        private static readonly string TABLE_LIBRARYDIRECTORY = "LIBRARYDIRECTORY_TABLE_1";
        private static readonly string COLUMN_LIBRARYDIRECTORY_LIBRARYROOT = "LibraryRoot";
        private static readonly string COLUMN_LIBRARYDIRECTORY_FILENAME = "FileName";

        /// <summary>
        /// Stays empty until Init sets it, and the methods that check it treat empty as not
        /// initialised.
        /// </summary>
        private static string _connectString = string.Empty;

        /// <summary>
        /// Creates the data folder if needed (CreateDirectory also makes missing parents), points
        /// the connection string at the database file and then creates the tables.
        /// </summary>
        public static void Init()
        {
            var applicationDataFolderPath = Utility.GetApplicationDataFolderPath();

            if (!Directory.Exists(applicationDataFolderPath))
            {
                Directory.CreateDirectory(applicationDataFolderPath);
            }

            // Only Data Source is set, and each method later opens a fresh connection from this
            // string.
            _connectString = "Data Source=" + System.IO.Path.Combine(applicationDataFolderPath, DATABASE_FILE_NAME);

            // Goes through ExecuteNonQuery, which depends on the connection string set just above.
            CheckTable();
        }

        /// <summary>
        /// Has nothing to release, since no connection is held between calls.
        /// </summary>
        public static void Free()
        {
        }

        /// <summary>
        /// Runs every statement in one transaction on a new connection. It returns true only if all
        /// statements ran and the commit succeeded; on the first failure it rolls back the whole
        /// batch, shows the error and returns false. An empty list commits an empty transaction and
        /// returns true.
        /// </summary>
        private static bool ExecuteNonQuery(List<string> sqlCommands)
        {
            if (_connectString == string.Empty)
            {
                return false;
            }

            bool result = false;

            using (System.Data.SQLite.SQLiteConnection connection = new System.Data.SQLite.SQLiteConnection(_connectString))
            {
                connection.Open();

                System.Data.SQLite.SQLiteTransaction transaction = connection.BeginTransaction();

                try
                {
                    foreach (string sqlCommand in sqlCommands)
                    {
                        using (System.Data.SQLite.SQLiteCommand command = connection.CreateCommand())
                        {
                            command.Transaction = transaction;
                            command.CommandText = sqlCommand;
                            command.ExecuteNonQuery();
                            command.Dispose();
                        }
                    }

                    transaction.Commit();
                    result = true;
                }
                catch (Exception err)
                {
                    // Undoes the statements that already succeeded earlier in the list, so a
                    // partial batch is not left in the file.
                    transaction.Rollback();

                    MessageBox.Show(err.Message);
                    result = false;
                }
            }
            return result;
        }

        /// <summary>
        /// Rebuilds the database file to return the space freed by deletes. It uses its own
        /// connection outside any transaction, because SQLite refuses VACUUM inside one, and it has
        /// no error handling, so a failure reaches the caller.
        /// </summary>
        public static void Vacuum()
        {
            using (System.Data.SQLite.SQLiteConnection connection = new System.Data.SQLite.SQLiteConnection(_connectString))
            {
                connection.Open();

                using (System.Data.SQLite.SQLiteCommand command = connection.CreateCommand())
                {
                    command.CommandText = "VACUUM";
                    command.ExecuteNonQuery();
                }
            }
        }

        /// <summary>
        /// Adds one row per model in a single transaction, filling columns by position in
        /// CheckTable order. Each path is split into a directory and a file name so that directory
        /// searches can match DirectoryName. It returns false with nothing written if Init has not
        /// run or any insert fails; an empty list commits nothing and returns true.
        /// </summary>
        public static bool InsertSounds(List<SoundModel> models, string libraryRoot)
        {
            if (_connectString == string.Empty)
            {
                return false;
            }

            bool result = false;

            using (System.Data.SQLite.SQLiteConnection connection = new System.Data.SQLite.SQLiteConnection(_connectString))
            {
                connection.Open();

                System.Data.SQLite.SQLiteTransaction transaction = connection.BeginTransaction();

                try
                {
                    foreach (var model in models)
                    {
                        using (System.Data.SQLite.SQLiteCommand command = connection.CreateCommand())
                        {
                            StringBuilder stringBuilder = new StringBuilder();

                            stringBuilder.Append("INSERT INTO " + TABLE_LIBRARYSOUND + " VALUES( ");
                            // Text values become SQL literals with single quotes doubled, e.g.
                            // Bob's is written as 'Bob''s'.
                            stringBuilder.Append("'" + libraryRoot.Replace("'", "''") + "', ");
                            // For C:\Sounds\Kick.wav this stores C:\Sounds here and Kick.wav in
                            // the next column; a file at a drive root keeps the trailing
                            // separator, as C:\.
                            stringBuilder.Append("'" + System.IO.Path.GetDirectoryName(model.FileName).Replace("'", "''") + "', ");
                            stringBuilder.Append("'" + System.IO.Path.GetFileName(model.FileName).Replace("'", "''") + "', ");
                            // Stored as a Windows file time, a 64-bit tick count that fits the
                            // LONG column and that SelectSounds turns back with
                            // DateTime.FromFileTime.
                            stringBuilder.Append(string.Format("{0}, ", model.DateModified.ToFileTime()));
                            stringBuilder.Append("'" + model.TypeName.Replace("'", "''") + "', ");
                            stringBuilder.Append(string.Format("{0}, ", model.FileSize));
                            stringBuilder.Append(string.Format("{0}, ", model.BitDepth));
                            stringBuilder.Append(string.Format("{0}, ", model.BitRate));
                            stringBuilder.Append(string.Format("{0}, ", model.SampleRate));
                            stringBuilder.Append(string.Format("{0}, ", model.Channels));
                            stringBuilder.Append(string.Format("{0}, ", model.Duration));
                            // The tag text and the search text also turn each comma into a
                            // backslash-comma. SelectSounds undoes this on read, and
                            // SearchByKeyword escapes typed words the same way so they still match
                            // SearchText.
                            stringBuilder.Append("'" + model.Title.Replace("'", "''").Replace(",", "\\,") + "', ");
                            stringBuilder.Append("'" + model.Artist.Replace("'", "''").Replace(",", "\\,") + "', ");
                            stringBuilder.Append("'" + model.Album.Replace("'", "''").Replace(",", "\\,") + "', ");
                            stringBuilder.Append("'" + model.AlbumArtist.Replace("'", "''").Replace(",", "\\,") + "', ");
                            stringBuilder.Append("'" + model.Genre.Replace("'", "''").Replace(",", "\\,") + "', ");
                            stringBuilder.Append("'" + model.Disc.Replace("'", "''").Replace(",", "\\,") + "', ");
                            stringBuilder.Append("'" + model.Track.Replace("'", "''").Replace(",", "\\,") + "', ");
                            stringBuilder.Append("'" + model.Year.Replace("'", "''").Replace(",", "\\,") + "', ");
                            stringBuilder.Append("'" + model.Comment.Replace("'", "''").Replace(",", "\\,") + "', ");
                            stringBuilder.Append("'" + model.GetSearchText().Replace("'", "''").Replace(",", "\\,") + "', ");
                            // The three waveform lists are passed as binary parameters through
                            // anonymous placeholders, bound in the order the parameters are added
                            // below: max, min, then power.
                            stringBuilder.Append("?, ");
                            stringBuilder.Append("?, ");
                            stringBuilder.Append("?)");

                            command.Parameters.Add(COLUMN_LIBRARYSOUND_WAVEMAXVALUES, System.Data.DbType.Binary);
                            command.Parameters[COLUMN_LIBRARYSOUND_WAVEMAXVALUES].Value = model.WaveMaxValues.ToArray();

                            command.Parameters.Add(COLUMN_LIBRARYSOUND_WAVEMINVALUES, System.Data.DbType.Binary);
                            command.Parameters[COLUMN_LIBRARYSOUND_WAVEMINVALUES].Value = model.WaveMinValues.ToArray();

                            command.Parameters.Add(COLUMN_LIBRARYSOUND_WAVEPOWERVALUES, System.Data.DbType.Binary);
                            command.Parameters[COLUMN_LIBRARYSOUND_WAVEPOWERVALUES].Value = model.WavePowerValues.ToArray();

                            // Attaching the transaction makes each insert part of the single
                            // commit or rollback.
                            command.Transaction = transaction;
                            command.CommandText = stringBuilder.ToString();

                            command.ExecuteNonQuery();
                            command.Dispose();
                        }
                    }

                    transaction.Commit();
                    result = true;
                }
                catch (Exception err)
                {
                    transaction.Rollback();

                    MessageBox.Show(err.Message);
                    result = false;
                }
            }
            return result;
        }

        /// <summary>
        /// Records each directory under the library root in one transaction. Only if the commit
        /// succeeded does it raise OnUpdateDirectories, after the connection is closed. Duplicates
        /// are not checked, so re-adding a directory creates a second row.
        /// </summary>
        public static bool InsertDirectories(List<string> dirs, string libraryRoot)
        {
            if (_connectString == string.Empty)
            {
                return false;
            }

            bool result = false;

            using (System.Data.SQLite.SQLiteConnection connection = new System.Data.SQLite.SQLiteConnection(_connectString))
            {
                connection.Open();

                System.Data.SQLite.SQLiteTransaction transaction = connection.BeginTransaction();

                try
                {
                    foreach (var dir in dirs)
                    {
                        using (System.Data.SQLite.SQLiteCommand command = connection.CreateCommand())
                        {
                            StringBuilder stringBuilder = new StringBuilder();
                            stringBuilder.Append("INSERT INTO " + TABLE_LIBRARYDIRECTORY + " VALUES( ");
                            stringBuilder.Append("'" + libraryRoot.Replace("'", "''") + "', ");
                            stringBuilder.Append("'" + dir.Replace("'", "''") + "')");

                            command.Transaction = transaction;
                            command.CommandText = stringBuilder.ToString();
                            command.ExecuteNonQuery();
                            command.Dispose();
                        }
                    }

                    transaction.Commit();
                    result = true;
                }
                catch (Exception err)
                {
                    transaction.Rollback();

                    MessageBox.Show(err.Message);
                    result = false;
                }
            }

            if (result)
            {
                if (OnUpdateDirectories != null)
                {
                    OnUpdateDirectories.Invoke(null, null);
                }
            }

            return result;
        }

        /// <summary>
        /// Runs SELECT * on the sound table with the caller's clause appended, so commandText must
        /// be empty or start with a clause such as WHERE. Each row is mapped back to a SoundModel
        /// by column index.
        /// </summary>
        public static List<SoundModel> SelectSounds(string commandText)
        {
            List<SoundModel> result = new List<SoundModel>();

            if (_connectString == string.Empty)
            {
                return result;
            }

            using (System.Data.SQLite.SQLiteConnection connection = new System.Data.SQLite.SQLiteConnection(_connectString))
            {
                connection.Open();

                try
                {
                    using (System.Data.SQLite.SQLiteCommand command = connection.CreateCommand())
                    {
                        command.CommandText = "SELECT * from  " + TABLE_LIBRARYSOUND + " " + commandText;

                        // A SearchResultMax of zero or below means no LIMIT; a value of 500, for
                        // example, appends LIMIT 500 after the caller's clause.
                        if (Config.SearchResultMax > 0)
                        {
                            command.CommandText = command.CommandText + string.Format(" LIMIT {0}", Config.SearchResultMax);
                        }

                        using (System.Data.SQLite.SQLiteDataReader sqliteDataReader = command.ExecuteReader())
                        {
                            while (sqliteDataReader.Read())
                            {
                                SoundModel soundModel = new SoundModel();

                                // The stored directory and file name are joined again, and
                                // DisplayName is the file name alone, e.g. Kick.wav.
                                soundModel.FileName = Path.Combine((string)sqliteDataReader[1], (string)sqliteDataReader[2]);
                                soundModel.DisplayName = (string)sqliteDataReader[2];
                                soundModel.DateModified = DateTime.FromFileTime((long)sqliteDataReader[3]);
                                soundModel.TypeName = ((string)sqliteDataReader[4]).Replace("\\,", ",");
                                soundModel.FileSize = (long)sqliteDataReader[5];
                                // These are unboxing casts, so each value must arrive as exactly
                                // the .NET type named; a mismatch throws InvalidCastException and
                                // is reported by the catch below.
                                soundModel.BitDepth = (int)sqliteDataReader[6];
                                soundModel.BitRate = (int)sqliteDataReader[7];
                                soundModel.SampleRate = (int)sqliteDataReader[8];
                                soundModel.Channels = (int)sqliteDataReader[9];
                                soundModel.Duration = (double)sqliteDataReader[10];
                                // Backslash-comma is turned back into a comma, reversing the
                                // escape that InsertSounds applies to the tag columns.
                                soundModel.Title = ((string)sqliteDataReader[11]).Replace("\\,", ",");
                                soundModel.Artist = ((string)sqliteDataReader[12]).Replace("\\,", ",");
                                soundModel.Album = ((string)sqliteDataReader[13]).Replace("\\,", ",");
                                soundModel.AlbumArtist = ((string)sqliteDataReader[14]).Replace("\\,", ",");
                                soundModel.Genre = ((string)sqliteDataReader[15]).Replace("\\,", ",");
                                soundModel.Disc = ((string)sqliteDataReader[16]).Replace("\\,", ",");
                                soundModel.Track = ((string)sqliteDataReader[17]).Replace("\\,", ",");
                                soundModel.Year = ((string)sqliteDataReader[18]).Replace("\\,", ",");
                                soundModel.Comment = ((string)sqliteDataReader[19]).Replace("\\,", ",");

                                // Index 20, SearchText, is skipped. The blobs at 21 to 23 become
                                // the waveform lists, and CreateWaveBuffer is called only after
                                // all three are set.
                                soundModel.WaveMaxValues = ((byte[])sqliteDataReader[21]).ToList();
                                soundModel.WaveMinValues = ((byte[])sqliteDataReader[22]).ToList();
                                soundModel.WavePowerValues = ((byte[])sqliteDataReader[23]).ToList();
                                soundModel.CreateWaveBuffer();

                                result.Add(soundModel);
                            }
                        }
                        command.Dispose();
                    }
                }
                catch (Exception e)
                {
                    // An error stops the read and is shown, but the rows already read are still
                    // returned. Opening the connection sits outside the try, so a failure there
                    // throws to the caller.
                    MessageBox.Show(e.Message);
                }
            }
            return result;
        }

        /// <summary>
        /// Groups every directory row by library root, keeping read order and duplicates. For
        /// example, rows (C:\Lib, C:\Lib\A) and (C:\Lib, C:\Lib\B) give C:\Lib mapped to [C:\Lib\A,
        /// C:\Lib\B]. If the read fails, the error is shown and whatever was grouped so far is
        /// returned.
        /// </summary>
        public static Dictionary<string, List<string>> SelectAllDirectories()
        {
            Dictionary<string, List<string>> result = new Dictionary<string, List<string>>();

            using (System.Data.SQLite.SQLiteConnection connection = new System.Data.SQLite.SQLiteConnection(_connectString))
            {
                connection.Open();

                try
                {
                    using (System.Data.SQLite.SQLiteCommand command = connection.CreateCommand())
                    {
                        command.CommandText = "SELECT * from  " + TABLE_LIBRARYDIRECTORY;

                        using (System.Data.SQLite.SQLiteDataReader sqliteDataReader = command.ExecuteReader())
                        {
                            while (sqliteDataReader.Read())
                            {
                                string libraryRoot = (string)sqliteDataReader[0];
                                string fileName = (string)sqliteDataReader[1];

                                if (!result.ContainsKey(libraryRoot))
                                {
                                    result.Add(libraryRoot, new List<string>());
                                }
                                result[libraryRoot].Add(fileName);
                            }
                        }
                        command.Dispose();
                    }
                }
                catch (Exception e)
                {
                    MessageBox.Show(e.Message);
                }
            }
            return result;
        }

        /// <summary>
        /// Shared by both searches. It is set on entry and cleared after OnSearchEnd, so a search
        /// requested while another is in flight returns at once and raises no events.
        /// </summary>
        static bool _selecting = false;

        /// <summary>
        /// Because it is async void, callers cannot await it and only see results through
        /// OnSearchEnd. The query runs on a thread-pool thread, while everything after the await,
        /// including OnSearchEnd, resumes on the calling context.
        /// </summary>
        public static async void SearchByKeyword(string word)
        {
            if (_selecting) { return; }
            _selecting = true;

            if (OnSearchBegin != null)
            {
                OnSearchBegin.Invoke(null, null);
            }

            // Typed text gets the same quote and comma escaping as the stored SearchText and is
            // then split on single spaces. Leading and trailing spaces are trimmed, but a double
            // space inside leaves an empty word, whose LIKE '%%' matches every row.
            List<string> searchWordList = word.Trim().Replace("'", "''").Replace(",", "\\,").Split(" ").ToList();

            string commandText = string.Empty;

            bool isFirstWord = true;

            // Each word must appear somewhere in SearchText: 'kick 808' gives WHERE ( SearchText
            // LIKE '%kick%' AND SearchText LIKE '%808%'). An empty search still yields one empty
            // word, so the loop always opens the parenthesis that is closed below.
            foreach (var searchWord in searchWordList)
            {
                if (isFirstWord)
                {
                    commandText += " WHERE ( " + COLUMN_LIBRARYSOUND_SEARCHTEXT + " LIKE '%";
                    isFirstWord = false;
                }
                else
                {
                    commandText += " AND " + COLUMN_LIBRARYSOUND_SEARCHTEXT + " LIKE '%";
                }
                commandText += searchWord + "%'";
            }

            commandText += ")";

            List<SoundModel> models = null;

            // Only the database read leaves the calling thread; models is assigned there and read
            // after the await.
            await Task.Run(() =>
            {
                models = SelectSounds(commandText);
            });

            if (OnSearchEnd != null)
            {
                OnSearchEnd.Invoke(models);
            }

            _selecting = false;
        }

        /// <summary>
        /// Lists the sounds whose DirectoryName is the given directory or lies below it, sharing
        /// the busy flag and both events with SearchByKeyword.
        /// </summary>
        public static async void SearchByDirectory(string fileName)
        {
            if (_selecting) { return; }
            _selecting = true;

            if (OnSearchBegin != null)
            {
                OnSearchBegin.Invoke(null, null);
            }

            string commandText = string.Empty;
            // A directory and all of its subdirectories are returned, e.g. C:\Sounds matches
            // C:\Sounds\Drums too, but not the sibling C:\Sounds2.
            commandText += " WHERE " + DirectoryOrBelow(COLUMN_LIBRARYSOUND_DIRECTORYNAME, fileName);

            List<SoundModel> models = null;

            await Task.Run(() =>
            {
                models = SelectSounds(commandText);
            });

            if (OnSearchEnd != null)
            {
                OnSearchEnd.Invoke(models);
            }

            _selecting = false;
        }

        /// <summary>
        /// Deletes by library root and directory, subdirectories included, then vacuums so the
        /// file shrinks after large waveform blobs are removed.
        /// </summary>
        public static void DeleteSounds(string libraryRoot, string directoryName)
        {
            // The library root must match the whole string with its wildcards escaped, while the
            // directory also matches everything beneath it. SQLite's LIKE ignores ASCII case by
            // default, so C:\Lib and c:\lib compare equal here.
            List<string> sqlCommands = new List<string>();
            sqlCommands.Add("DELETE FROM " + TABLE_LIBRARYSOUND + " WHERE " + COLUMN_LIBRARYSOUND_LIBRARYROOT + " LIKE '" + EscapeLike(libraryRoot) + "' ESCAPE '!' AND " + DirectoryOrBelow(COLUMN_LIBRARYSOUND_DIRECTORYNAME, directoryName));
            // ExecuteNonQuery reports its own failures and its result is ignored here, so the
            // vacuum below runs either way.
            ExecuteNonQuery(sqlCommands);

            Vacuum();
        }

        /// <summary>
        /// Deletes by the same directory rule as DeleteSounds, so subdirectory entries go too, then
        /// tells listeners the directory list changed.
        /// </summary>
        public static void DeleteDirectories(string libraryRoot, string fileName)
        {
            List<string> sqlCommands = new List<string>();
            sqlCommands.Add("DELETE FROM " + TABLE_LIBRARYDIRECTORY + " WHERE " + COLUMN_LIBRARYDIRECTORY_LIBRARYROOT + " LIKE '" + EscapeLike(libraryRoot) + "' ESCAPE '!' AND " + DirectoryOrBelow(COLUMN_LIBRARYDIRECTORY_FILENAME, fileName));
            ExecuteNonQuery(sqlCommands);

            // Runs even when no row matched, and the event below is raised whether or not the
            // delete succeeded.
            Vacuum();

            if (OnUpdateDirectories != null)
            {
                OnUpdateDirectories.Invoke(null, null);
            }
        }

        /// <summary>
        /// Prepares text for a LIKE literal that uses '!' as the escape character. Single quotes
        /// are doubled for SQL, then '!' is doubled before '%' and '_' are prefixed, so the escapes
        /// just added are not escaped again: 50%_mix! becomes 50!%!_mix!!. The caller must add
        /// ESCAPE '!' to the pattern.
        /// </summary>
        private static string EscapeLike(string text)
        {
            return text.Replace("'", "''").Replace("!", "!!").Replace("%", "!%").Replace("_", "!_");
        }

        /// <summary>
        /// Builds a condition that matches the directory itself or anything under it. Trailing
        /// separators are trimmed first, so C:\Sounds\ and C:\Sounds give the same test. For a
        /// drive root, C:\ becomes C:, and the second pattern C:\% matches the stored C:\ as well
        /// as every deeper folder.
        /// </summary>
        private static string DirectoryOrBelow(string column, string directory)
        {
            string escaped = EscapeLike(directory.TrimEnd(Path.DirectorySeparatorChar));
            return "(" + column + " LIKE '" + escaped + "' ESCAPE '!' OR " + column + " LIKE '" + escaped + Path.DirectorySeparatorChar + "%' ESCAPE '!')";
        }

        /// <summary>
        /// Creates both tables only if they are absent, so running it on every Init leaves existing
        /// rows untouched; a table that already exists with a different layout is not altered.
        /// </summary>
        private static void CheckTable()
        {
            List<string> sqlCommands = new List<string>();

            string tempText = "CREATE TABLE IF NOT EXISTS " + TABLE_LIBRARYSOUND + " ( " +
                              COLUMN_LIBRARYSOUND_LIBRARYROOT + " STRING, " +
                              COLUMN_LIBRARYSOUND_DIRECTORYNAME + " STRING, " +
                              COLUMN_LIBRARYSOUND_FILENAME + " STRING, " +
                              COLUMN_LIBRARYSOUND_DATEMODIFIED + " LONG, " +
                              COLUMN_LIBRARYSOUND_TYPENAME + " STRING, " +
                              COLUMN_LIBRARYSOUND_FILESIZE + " LONG, " +
                              COLUMN_LIBRARYSOUND_BITDEPTH + " INT, " +
                              COLUMN_LIBRARYSOUND_BITRATE + " INT, " +
                              COLUMN_LIBRARYSOUND_SAMPLERATE + " INT, " +
                              COLUMN_LIBRARYSOUND_CHANNELS + " INT, " +
                              COLUMN_LIBRARYSOUND_DURATION + " DOUBLE, " +
                              COLUMN_LIBRARYSOUND_TITLE + " STRING, " +
                              COLUMN_LIBRARYSOUND_ARTIST + " STRING, " +
                              COLUMN_LIBRARYSOUND_ALBUM + " STRING, " +
                              COLUMN_LIBRARYSOUND_ALBUMARTIST + " STRING, " +
                              COLUMN_LIBRARYSOUND_GENRE + " STRING, " +
                              COLUMN_LIBRARYSOUND_DISC + " STRING, " +
                              COLUMN_LIBRARYSOUND_TRACK + " STRING, " +
                              COLUMN_LIBRARYSOUND_YEAR + " STRING, " +
                              COLUMN_LIBRARYSOUND_COMMENT + " STRING, " +
                              COLUMN_LIBRARYSOUND_SEARCHTEXT + " STRING, " +
                              COLUMN_LIBRARYSOUND_WAVEMAXVALUES + " BLOB, " +
                              COLUMN_LIBRARYSOUND_WAVEMINVALUES + " BLOB, " +
                              COLUMN_LIBRARYSOUND_WAVEPOWERVALUES + " BLOB)";

            sqlCommands.Add(tempText);


            tempText = "CREATE TABLE IF NOT EXISTS " + TABLE_LIBRARYDIRECTORY + " ( " +
                        COLUMN_LIBRARYDIRECTORY_LIBRARYROOT + " STRING, " +
                        COLUMN_LIBRARYDIRECTORY_FILENAME + " STRING)";

            sqlCommands.Add(tempText);

            // Both CREATE statements share one transaction, so if either fails, neither table is
            // created by this call.
            ExecuteNonQuery(sqlCommands);
        }
    }
}
