-- The program's database: the Bible text and the reader's favourites.
-- Chapter and verse are text, as an Access Text column holds them: the lookup lists compare
-- these cells with their placeholder items ("Chapters", "Verse").
CREATE TABLE BibleTable (Book INTEGER, BookName TEXT, Chapter TEXT, Verse TEXT, VerseText TEXT);
CREATE TABLE Favorite (ID INTEGER PRIMARY KEY AUTOINCREMENT, Groups INTEGER, GroupName TEXT, GType TEXT);
CREATE TABLE myVerses (ID INTEGER PRIMARY KEY AUTOINCREMENT, bkno INTEGER, book TEXT, chapter TEXT, verse TEXT,
    endverse TEXT, groupname TEXT, versetext TEXT);
