REPLACE INTO adusers (userid, username, userpwd, UserType, iscancel, inactive) VALUES
  ('alice', 'Alice', 'Secret', 'A', 0, 0),
  ('bob', 'Bob', 'pw', 'O', 1, NULL),
  ('carol', 'Carol', 'pw', 'O', NULL, 1);
