-- SendingMails schema: the sender accounts, the queued mails, and the procedure that lists the
-- mails of one status in the order of the Sending Mails grid.
CREATE TABLE Mail_Master_Hdr (
    mailidsrno  INT PRIMARY KEY,
    From_Add    VARCHAR(200),
    From_Pass   VARCHAR(200),
    Mail_Server VARCHAR(200),
    SMTP_Port   INT,
    SSL_Enable  CHAR(1) NOT NULL DEFAULT '0',
    timeout     INT
);

CREATE TABLE Mail_Master_Dtl (
    SrNo            INT AUTO_INCREMENT PRIMARY KEY,
    mailidsrno      INT NOT NULL REFERENCES Mail_Master_Hdr (mailidsrno),
    To_Add          VARCHAR(1000),
    CC_Add          VARCHAR(1000),
    BCC_Add         VARCHAR(1000),
    Sub             VARCHAR(500),
    Body            TEXT,
    Att_Path        VARCHAR(2000),
    Status          VARCHAR(20) NOT NULL DEFAULT 'PENDING',
    Status_Code     CHAR(1) NOT NULL DEFAULT '1',
    Attemp          INT NOT NULL DEFAULT 0,
    Exception       VARCHAR(2000),
    Ver_no          INT NOT NULL DEFAULT 0,
    Update_Datetime DATETIME,
    Person_Cd       VARCHAR(50),
    Person_Name     VARCHAR(200),
    Doc_Date        DATE
);

CREATE PROCEDURE SpSelMailMstDtl(IN StatusCode CHAR(1))
    SELECT 1 AS SelectAll, b.SrNo, b.To_Add, b.CC_Add, b.BCC_Add, b.Sub, b.Body, b.Att_Path, b.Status, b.Attemp,
           a.From_Add, a.From_Pass, a.Mail_Server, a.SMTP_Port, a.SSL_Enable, b.Ver_no, b.mailidsrno, a.timeout,
           b.Person_Cd, b.Person_Name, b.Doc_Date
    FROM Mail_Master_Hdr a, Mail_Master_Dtl b
    WHERE a.mailidsrno = b.mailidsrno AND b.Status_Code = StatusCode;
