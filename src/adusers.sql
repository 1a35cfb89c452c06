-- The users that ADLogin lets in
CREATE TABLE IF NOT EXISTS adusers (
    userid   VARCHAR(50)  NOT NULL PRIMARY KEY,
    username VARCHAR(100),
    userpwd  VARCHAR(100),
    UserType CHAR(1),
    iscancel INT,
    inactive INT
);
