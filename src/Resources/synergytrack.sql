-- Schema of a new synergytrack.s3db, run once on the program's first start.
-- Text columns default to '' because the program reads them with GetString.
CREATE TABLE scandata (
    id INTEGER PRIMARY KEY AUTOINCREMENT,
    type TEXT NOT NULL DEFAULT '',
    amount NUMERIC NOT NULL DEFAULT 0,
    matter TEXT NOT NULL DEFAULT '',
    scanneddt TEXT NOT NULL DEFAULT '',
    couriername TEXT NOT NULL DEFAULT '',
    couriertrackingnumber TEXT NOT NULL DEFAULT '',
    userid TEXT NOT NULL DEFAULT '',
    couriertrackingurl TEXT NOT NULL DEFAULT '',
    trackinguseremailaddress TEXT NOT NULL DEFAULT '',
    courieruniqueidentifier TEXT NOT NULL DEFAULT ''
);
CREATE TABLE couriers (
    id INTEGER PRIMARY KEY AUTOINCREMENT,
    name TEXT NOT NULL DEFAULT '',
    pretrackingurl TEXT NOT NULL DEFAULT '',
    posttrackingurl TEXT NOT NULL DEFAULT ''
);
CREATE TABLE couriersettings (
    courierfeatureenabled INTEGER NOT NULL DEFAULT 0
);
INSERT INTO couriersettings (courierfeatureenabled) VALUES (0);
CREATE TABLE courieremailserver (
    smtpemailaddress TEXT NOT NULL DEFAULT '',
    smtpemailpassword TEXT NOT NULL DEFAULT '',
    smtpemailserver TEXT NOT NULL DEFAULT '',
    smtpauthentication INTEGER NOT NULL DEFAULT 0,
    smtpport INTEGER NOT NULL DEFAULT 25,
    defaultemailaddress TEXT NOT NULL DEFAULT ''
);
INSERT INTO courieremailserver DEFAULT VALUES;
CREATE TABLE users (
    id INTEGER PRIMARY KEY AUTOINCREMENT,
    username TEXT NOT NULL DEFAULT '',
    userid TEXT NOT NULL DEFAULT '',
    emailaddress TEXT NOT NULL DEFAULT ''
);
CREATE TABLE rateexceptions (
    id INTEGER PRIMARY KEY AUTOINCREMENT,
    matterid TEXT NOT NULL DEFAULT '',
    rate NUMERIC NOT NULL DEFAULT 0
);
CREATE TABLE exportsettings (
    exportpath TEXT NOT NULL DEFAULT '',
    exportfilename TEXT NOT NULL DEFAULT 'PT EXPORT.TXT',
    filenametimestamp INTEGER NOT NULL DEFAULT 1,
    selectedexportid INTEGER NOT NULL DEFAULT 0,
    dexcolawyer TEXT NOT NULL DEFAULT '',
    dexcofullusername TEXT NOT NULL DEFAULT '',
    dexcouserid TEXT NOT NULL DEFAULT ''
);
INSERT INTO exportsettings DEFAULT VALUES;
CREATE TABLE exportformats (
    id INTEGER PRIMARY KEY,
    predefined INTEGER NOT NULL DEFAULT 0,
    description TEXT NOT NULL DEFAULT '',
    fieldseparation INTEGER NOT NULL DEFAULT 0,
    datetimeformat TEXT NOT NULL DEFAULT '',
    includepostagetype INTEGER NOT NULL DEFAULT 0,
    postagetext TEXT NOT NULL DEFAULT '',
    couriertext TEXT NOT NULL DEFAULT '',
    deliverytext TEXT NOT NULL DEFAULT '',
    matterprefix TEXT NOT NULL DEFAULT '',
    mattersuffix TEXT NOT NULL DEFAULT '',
    mattermaxlength INTEGER NOT NULL DEFAULT 0,
    amountincludedollarsign INTEGER NOT NULL DEFAULT 0,
    startdatetime INTEGER NOT NULL DEFAULT 1,
    startpostagetype INTEGER NOT NULL DEFAULT 1,
    startmatter INTEGER NOT NULL DEFAULT 1,
    startamount INTEGER NOT NULL DEFAULT 1,
    matterprepend INTEGER NOT NULL DEFAULT 0,
    amountprepend INTEGER NOT NULL DEFAULT 0,
    amountdecimalplaces INTEGER NOT NULL DEFAULT 0,
    orderdatetime INTEGER NOT NULL DEFAULT 0,
    orderpostagetype INTEGER NOT NULL DEFAULT 0,
    ordermatter INTEGER NOT NULL DEFAULT 0,
    orderamount INTEGER NOT NULL DEFAULT 0,
    enddatetime INTEGER NOT NULL DEFAULT 0,
    endpostagetype INTEGER NOT NULL DEFAULT 0,
    endmatter INTEGER NOT NULL DEFAULT 0,
    endamount INTEGER NOT NULL DEFAULT 0,
    amountmaxlength INTEGER NOT NULL DEFAULT 0,
    appendcouriertracking INTEGER NOT NULL DEFAULT 0,
    couriertrackinglength INTEGER NOT NULL DEFAULT 0,
    localtext TEXT NOT NULL DEFAULT '',
    appendsuffix INTEGER NOT NULL DEFAULT 0,
    suffix TEXT NOT NULL DEFAULT '',
    courierdetails INTEGER NOT NULL DEFAULT 0
);
-- Id 0 is the format that Settings falls back to when a format is deleted; its values are the
-- Settings window's own.
INSERT INTO exportformats (id, predefined, description, fieldseparation, datetimeformat,
    includepostagetype, postagetext, couriertext, deliverytext, amountincludedollarsign,
    startdatetime, startpostagetype, startmatter, startamount, amountdecimalplaces,
    orderdatetime, orderpostagetype, ordermatter, orderamount, enddatetime, endpostagetype,
    endmatter, endamount, couriertrackinglength, localtext)
VALUES (0, 1, 'Default', 0, 'yyyy-MM-dd HH:mm:ss', 1, 'P', 'C', 'D', 1, 1, 33, 42, 76, 2,
    1, 2, 3, 4, 31, 40, 74, 81, 30, 'L');
