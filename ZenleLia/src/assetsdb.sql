-- The tables of assetsdb.mdb, the database template the build puts beside ZenleLia.exe (made with
-- sqlite3; the OleDb stand-in in stubs/OleDb opens it). The program inserts without column lists and
-- reads rows by position, so the column order is the one it reads. IDs are integers, the rest text
-- (dates, money and quantities included); values arrive as text and SQLite's column types convert
-- them, as Jet did. "collate nocase" where the program sorts or keeps names unique: Jet compared
-- text without regard to case. Names the code never spells are made up from the form that fills
-- the column.

create table assets (
    ID int,
    pictureOne text,
    assetName text,
    purchaseDate text,
    purchaseValue text,
    purchasedFrom text collate nocase,
    manufacturer text,
    model text,
    serialNum text,
    description text,
    condition text,
    location text,
    quantity text,
    pictureTwo text,
    pictureThree text,
    pictureFour text,
    parentNode text,
    category text collate nocase,
    type text,
    replaceCost text,
    dateSold text,
    soldTo text,
    insurer text,
    policyNumber text,
    invoiceNumber text,
    saleprice text,
    color text,
    yearadd text,
    numMade text,
    sizeadd text,
    dateAdded text,
    pictureFive text,
    pictureSix text,
    pictureSeven text,
    pictureEight text,
    pictureNine text,
    pictureTen text,
    pictureEleven text,
    pictureTwelve text,
    pictureThirteen text,
    pictureFourteen text,
    pictureFifteen text,
    pictureOneDesc text,
    pictureTwoDesc text,
    pictureThreeDesc text,
    pictureFourDesc text,
    pictureFiveDesc text,
    pictureSixDesc text,
    pictureSevenDesc text,
    pictureEightDesc text,
    pictureNineDesc text,
    pictureTenDesc text,
    pictureElevenDesc text,
    pictureTwelveDesc text,
    pictureThirteenDesc text,
    pictureFourteenDesc text,
    pictureFifteenDesc text,
    icon text,
    manufacturerWarranty text,
    extendedWarranty text,
    coverageAmount text
);

create table categories (
    categoryName text collate nocase not null primary key
);

create table purchasedFrom (
    purchasedFrom text collate nocase not null primary key
);

-- ID is whatever the program makes of Rnd(); nothing reads it.
create table iconIndex (
    ID int,
    iconIndex int,
    location text
);

create table treeNodes (
    ID int,
    nodeName text,
    parentNone text,
    location text
);

-- id numbers the lines of one asset.
create table workbook (
    id int,
    date text,
    description text,
    cost text,
    assetId int
);

-- id is the asset's ID; then up to 15 attached files (full paths, " " for none).
create table attachments (
    id int,
    attachmentOne text,
    attachmentTwo text,
    attachmentThree text,
    attachmentFour text,
    attachmentFive text,
    attachmentSix text,
    attachmentSeven text,
    attachmentEight text,
    attachmentNine text,
    attachmentTen text,
    attachmentEleven text,
    attachmentTwelve text,
    attachmentThirteen text,
    attachmentFourteen text,
    attachmentFifteen text
);

-- One row per user-defined line of an asset: its ID, then the six columns of the grid.
create table userfields (
    assetID int,
    column1 text,
    column2 text,
    column3 text,
    column4 text,
    column5 text,
    column6 text
);

-- The last two columns are inserted empty and never read.
create table users (
    id int,
    username text,
    password text,
    other1 text,
    other2 text
);
