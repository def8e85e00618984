-- Tables of the sales invoice screen (form OEUpdtSLS). Column names follow the form's controls.
CREATE TABLE customers (
    corrcode varchar(15) PRIMARY KEY,
    corrdesc varchar(100),
    custadv  numeric(14,2) DEFAULT 0      -- the advance held for the customer
);

CREATE TABLE items (
    itemcode varchar(15) PRIMARY KEY,
    itemdesc varchar(100)
);

CREATE TABLE projects (
    projdesc varchar(100) PRIMARY KEY
);

CREATE TABLE slsinvoice (
    tranno    serial PRIMARY KEY,
    vochtype  varchar(3) NOT NULL DEFAULT 'SLS',
    vochno    integer NOT NULL,
    vochdate  date,
    invctype  varchar(10),
    corrcode  varchar(15) REFERENCES customers,
    prtyname  varchar(100),
    projdesc  varchar(100),
    refno     varchar(25),
    remarks   varchar(100),
    staxinvno varchar(25),
    srbinvno  varchar(25),
    sordno    varchar(25),
    iscancel  boolean DEFAULT false,
    UNIQUE (vochtype, vochno)
);

CREATE TABLE slsinvdetail (
    tranno   integer REFERENCES slsinvoice,
    srno     integer,
    itemcode varchar(15) REFERENCES items,
    qty      numeric(14,3),
    rate     numeric(14,2),
    amount   numeric(14,2),
    discamnt numeric(14,2),
    staxrate numeric(6,2),
    staxamnt numeric(14,2),
    netamnt  numeric(14,2),
    PRIMARY KEY (tranno, srno)
);

CREATE TABLE userrights (
    username varchar(50),
    formname varchar(50),
    alowadd  boolean DEFAULT false,
    alowedt  boolean DEFAULT false,
    alowdel  boolean DEFAULT false,
    alowprnt boolean DEFAULT false,
    PRIMARY KEY (username, formname)
);
