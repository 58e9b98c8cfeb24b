<%@ Page %>
<!DOCTYPE html>
<html><head><title>Error</title></head><body><p>Your session has no signed-in user; please sign in again.</p></body></html>
