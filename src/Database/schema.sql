-- The program's database (Database/appdataDb2.sdf, named by App.config's appDb2), in its plainest
-- working form: every table and column that the program's hand-written SQL and its data gateway use.
-- Text columns compare without regard to case, as SQL Server Compact's default collation does.
-- One statement per block, each ending with ";" at the end of a line.

-- Twitter accounts (TwitterAccount.vb): CollectionType is "@" & screen name, CollectionId the user id,
-- mapId the licence key. SELECT * readers use ordinals 0-11 in this order (the accounts row's order).
CREATE TABLE Collections (
    id INTEGER PRIMARY KEY,
    CollectionType NVARCHAR(100) COLLATE NOCASE,
    CollectionId NVARCHAR(100) COLLATE NOCASE,
    collectionAccessToken NVARCHAR(255) COLLATE NOCASE,
    collectionOauthToken NVARCHAR(255) COLLATE NOCASE,
    mapId NVARCHAR(100) COLLATE NOCASE,
    queueTimerEnable INT NOT NULL DEFAULT 0,
    queueTimerInterval INT NOT NULL DEFAULT 60,
    status INT NOT NULL DEFAULT 0,
    retweetTimerEnable INT NOT NULL DEFAULT 0,
    retweetTimerInterval INT NOT NULL DEFAULT 60,
    randomQueue INT NOT NULL DEFAULT 0
);

-- Licence keys (LicenceChecker.vb); 'trial' marks the trial.
CREATE TABLE license (
    id INTEGER PRIMARY KEY,
    license NVARCHAR(100) COLLATE NOCASE
);

-- Emptied when a licence replaces the trial (LicenceChecker.vb).
CREATE TABLE deleted_tweets (
    id INTEGER PRIMARY KEY,
    tweetId NVARCHAR(100) COLLATE NOCASE
);

-- The tweet queue (TweetSender.vb, the queue panel): an image file name and/or a text, sent from the
-- account whose search key is in account; published turns 1 once sent.
CREATE TABLE tweetsToSendList (
    id INTEGER PRIMARY KEY,
    image NVARCHAR(255) COLLATE NOCASE,
    text NVARCHAR(280) COLLATE NOCASE,
    account NVARCHAR(100) COLLATE NOCASE,
    published INT NOT NULL DEFAULT 0
);
