-- The program's database (Database/appdataDb2.sdf, named by App.config's appDb2), in its plainest
-- working form: every table and column that the program's hand-written SQL and its data gateway use.
-- Text columns compare without regard to case, as SQL Server Compact's default collation does.
-- One statement per block, each ending with ";" at the end of a line.

-- Twitter accounts (AccountStore.vb): CollectionType is "@" & screen name, CollectionId the user id,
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

-- The retweeter's tweets (RetweetScheduler, the retweeter tiles): the tweet id, waiting to be retweeted by the
-- account whose key (its CollectionType) is in flag, and the address of the tweet's image that its tile shows.
CREATE TABLE toReplyTweets (
    id NVARCHAR(100) COLLATE NOCASE,
    flag NVARCHAR(100) COLLATE NOCASE,
    image NVARCHAR(255) COLLATE NOCASE
);

-- Each account's automated retweets (RetweetScheduler), seen through Collections: SELECT * readers take ordinal 2
-- as the task key (the account's CollectionType, which LoadAccountsByKey finds), 9 autoRetweet and 10
-- textToRetweet as the account's retweetTimerEnable and retweetTimerInterval (minutes); 3 and 4 are its tokens, as
-- in Collections. While a tweet of the account waits in toReplyTweets, flag holds the key and transferStatus that
-- tweet's id (the one added first); otherwise both are NULL.
CREATE VIEW RetweetingTasks AS
SELECT c.id, t.id AS transferStatus, c.CollectionType AS taskKey, c.collectionAccessToken, c.collectionOauthToken,
    c.mapId, c.queueTimerEnable, c.queueTimerInterval, c.status, c.retweetTimerEnable AS autoRetweet,
    c.retweetTimerInterval AS textToRetweet, t.flag
FROM Collections c
LEFT JOIN toReplyTweets t ON t.rowid = (SELECT MIN(rowid) FROM toReplyTweets WHERE flag = c.CollectionType);

-- RetweetScheduler's SaveRetweetInterval and SaveAutoRetweet change the row of one task key: its account, in Collections,
-- keeps the new autoRetweet and textToRetweet.
CREATE TRIGGER RetweetingTasksUpdate INSTEAD OF UPDATE ON RetweetingTasks
BEGIN UPDATE Collections SET retweetTimerEnable = NEW.autoRetweet, retweetTimerInterval = NEW.textToRetweet WHERE id = OLD.id; END;

-- Settings (DataGateway.GetSystemSettings, read by the window at start): the scanner's timer on/off
-- and its minutes, thumbnails per page, and the download folder the grabber saves images in. One row.
CREATE TABLE systemSettings (
    id INTEGER PRIMARY KEY,
    searchTimerEnable INT NOT NULL DEFAULT 0,
    searchTimerInterval INT NOT NULL DEFAULT 60,
    thumbsPerPage INT NOT NULL DEFAULT 20,
    downloadFolder NVARCHAR(255) COLLATE NOCASE
);

INSERT INTO systemSettings (downloadFolder) VALUES ('Download\');

-- The Twitter screen names and #tags whose images the grabber fetches (DataGateway); each is also a
-- folder of the collection and an entry of the gallery's list.
CREATE TABLE collectionList (
    id INTEGER PRIMARY KEY,
    screenName NVARCHAR(100) COLLATE NOCASE
);

-- Images the grabber fetched (DataGateway): url where it came from, author and text of its post,
-- source the collectionList name it was fetched for, fileName its file in the download folder, and
-- folder the collection folder it was moved to from the gallery (NULL while it is in the gallery).
CREATE TABLE newPics (
    id INTEGER PRIMARY KEY,
    url NVARCHAR(255) COLLATE NOCASE,
    author NVARCHAR(100) COLLATE NOCASE,
    text NVARCHAR(280) COLLATE NOCASE,
    source NVARCHAR(100) COLLATE NOCASE,
    fileName NVARCHAR(255) COLLATE NOCASE,
    folder NVARCHAR(100) COLLATE NOCASE
);
