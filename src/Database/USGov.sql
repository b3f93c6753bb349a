-- The US Gov database: parties, presidents and states, shared by the desktop program and the
-- phone app's web service. Run it with the mariadb client inside the project's database.

CREATE TABLE IF NOT EXISTS Party (
    PartyId INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    PartyName VARCHAR(100) NOT NULL
) CHARACTER SET utf8mb4;

CREATE TABLE IF NOT EXISTS President (
    PresidentId INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    PartyId INT NOT NULL,
    Number INT NOT NULL DEFAULT 0,
    FirstName VARCHAR(100) NOT NULL DEFAULT '',
    LastName VARCHAR(100) NOT NULL DEFAULT '',
    YearBorn INT NOT NULL DEFAULT 0,
    YearDied INT NOT NULL DEFAULT 0,
    TermStart INT NOT NULL DEFAULT 0,
    TermEnd INT NOT NULL DEFAULT 0,
    CONSTRAINT FK_President_Party FOREIGN KEY (PartyId) REFERENCES Party (PartyId)
) CHARACTER SET utf8mb4;

CREATE TABLE IF NOT EXISTS States (
    StatesId INT NOT NULL AUTO_INCREMENT PRIMARY KEY,
    States_Name VARCHAR(100) NOT NULL,
    States_Code VARCHAR(10) NOT NULL DEFAULT '',
    Pop_Value BIGINT NOT NULL DEFAULT 0,
    Repub_votes INT NOT NULL DEFAULT 0,
    Democrat_Votes INT NOT NULL DEFAULT 0
) CHARACTER SET utf8mb4;

-- The desktop program's reports, chosen by name.
DROP PROCEDURE IF EXISTS RunReport;
DELIMITER //
CREATE PROCEDURE RunReport(IN ReportName VARCHAR(100))
BEGIN
    IF ReportName = 'President List by Party' THEN
        SELECT pa.PartyName, pr.Number, pr.FirstName, pr.LastName, pr.TermStart, pr.TermEnd
        FROM President pr JOIN Party pa ON pa.PartyId = pr.PartyId
        ORDER BY pa.PartyName, pr.Number;
    ELSEIF ReportName = 'Number of President per party' THEN
        SELECT pa.PartyName, COUNT(pr.PresidentId) AS NumberOfPresidents
        FROM Party pa LEFT JOIN President pr ON pr.PartyId = pa.PartyId
        GROUP BY pa.PartyId, pa.PartyName
        ORDER BY pa.PartyName;
    END IF;
END //
DELIMITER ;
