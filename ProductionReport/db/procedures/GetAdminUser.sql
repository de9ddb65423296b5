-- GetAdminUser @UserID, @ProgID: the user's name and this program's shop settings for the user.
SELECT U.FirstName, U.LastName, P.Shops, P.ShopID, P.CompanyID
FROM Users U LEFT JOIN UserPrefCrab P ON P.UserID = U.ID
WHERE U.ID = @UserID AND EXISTS (SELECT 1 FROM Programs WHERE ID = @ProgID)
